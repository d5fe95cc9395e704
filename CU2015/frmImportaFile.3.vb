' Stores records from an imported file into the CT and D tables, using ADO recordsets on the
' shared connection Base. Each Dato entry holds an 8-character field code followed by a
' 16-character value. Both methods scan entries 1 to 75 and copy each recognised code into its
' column; longer text arrives as several entries that are joined with "+" removed. ScriviCT always
' adds a new CT row, while ScriviD adds or updates the D row for an ID and PROGRESSIVO and also
' reads the shared array DDato. Errors go to GestioneERRORE, whose answer decides whether
' execution resumes or the program ends.
Imports ADODB
Imports ChilkatDotNet4
Imports DllStampaModello.clsStampaModello
Imports ZallaFenGestioneErrore
Imports SKeyLicenzaCU2015.clsSKeyLicenza
Imports Janus.Windows.GridEX

Partial Public Class frmImportaFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one new CT row for ID from the coded entries in Dato; entry 0 is never read, so a
    ''' caller must put the first coded entry at index 1.
    ''' </summary>
    Private Sub ScriviCT(ID As Long, CodiceAz As String, ParamArray Dato() As String)
        ' Any runtime error, including a failed CLng or a missing column, jumps to Errore below.
        On Error GoTo Errore
        Dim rs As New Recordset
        Dim i As Integer
        Dim iIncr As Long

        iIncr = 0
        ' A keyset cursor with optimistic locking is opened so that AddNew and Update can be used
        ' on the same recordset.
        rs.Open("SELECT * FROM CT WHERE ID=" & ID & "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            rs.MoveLast()
            rs.MoveFirst()
            iIncr = rs.RecordCount
        End If
        ' Unset entries become empty strings before parsing; when the caller passes an array
        ' directly, that same array is changed in place.
        For i = LBound(Dato) To UBound(Dato)
            If IsNothing(Dato(i)) = True Then
                Dato(i) = ""
            End If
        Next i

        ' Every column is given a default first, so codes absent from the input leave empty text,
        ' FISCONLINE False and FIRMASOSTITUTO True.
        rs.AddNew()
        rs.Fields("ID").Value = ID                                              '   1                                                                     :  1  /  8    sempre a sinistra
        rs.Fields("CodiceAz").Value = CodiceAz
        rs.Fields("CELLULARE").Value = ""
        rs.Fields("EMAIL").Value = ""
        rs.Fields("FISCONLINE").Value = False
        rs.Fields("CODSEDEENTRATEL").Value = ""
        rs.Fields("INTCF").Value = ""
        rs.Fields("INTCODSEDEENTRATEL").Value = ""
        rs.Fields("INTCELLULARE").Value = ""
        rs.Fields("INTEMAIL").Value = ""
        rs.Fields("FIRMASOSTITUTO").Value = True
        ' For each entry, characters 1 to 8 are compared with the field code and characters 9 to
        ' 24 give the value; an entry whose code matches nothing is ignored.
        For i = 1 To 75
            ' Uses += rather than =, so several CT001002 entries are joined in order; for example
            ' "+39333" then "+1234567" is stored as "393331234567", because every "+" is stripped.
            If Trim(Mid(Dato(i), 1, 8)) = "CT001002" Then rs.Fields("CELLULARE").Value += Replace(Trim(Mid(Dato(i), 9, 16)), "+", "")        ': CT / 001002    CELLULARE                : 11 / 26    sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "CT001003" Then rs.Fields("EMAIL").Value += Replace(Trim(Mid(Dato(i), 9, 16)), "+", "")            ': CT / 001003    EMAIL                    : 27 / 90    sempre a sinistra
            ' The value is read as a number and any non-zero result gives True, so "1" gives True
            ' and "0" gives False; text that is not numeric raises an error that is sent to
            ' Errore.
            If Trim(Mid(Dato(i), 1, 8)) = "CT002001" Then rs.Fields("FISCONLINE").Value = CLng(Trim(Mid(Dato(i), 9, 16))) <> 0               ': CT / 002001    FISCONLINE               : 91 /  91   sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "CT002002" Then rs.Fields("CODSEDEENTRATEL").Value = Trim(Mid(Dato(i), 9, 16))                     ': CT / 002002    CODSEDEENTRATEL          : 92 / 115   sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "CT003001" Then rs.Fields("INTCF").Value = Trim(Mid(Dato(i), 9, 16))                               ': CT / 003001    INTCF                    :116 / 131   sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "CT003002" Then rs.Fields("INTCODSEDEENTRATEL").Value = Trim(Mid(Dato(i), 9, 16))                 ': CT / 003002    INTCODSEDEENTRATEL       :132 / 152   sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "CT003003" Then rs.Fields("INTCELLULARE").Value += Replace(Trim(Mid(Dato(i), 9, 16)), "+", "")    ': CT / 003003    INTCELLULARE             :153 / 168   sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "CT003004" Then rs.Fields("INTEMAIL").Value += Replace(Trim(Mid(Dato(i), 9, 16)), "+", "")        ': CT / 003004    INTEMAIL                 :169 / 232   sempre a sinistra
        Next i

        ' The row is written only here, after all 75 entries have been applied.
        rs.Update()
        rs.Close()

        Exit Sub
Errore:
        ' If GestioneERRORE returns anything other than "N", execution resumes at the statement
        ' after the failing one; for "N" it falls through to End, which stops the whole program.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " " & "ScriviCT", False) <> "N" Then Resume Next
        End
    End Sub
    ''' <summary>
    ''' Fills the D row identified by ID and sdProgressivo from Dato. If the row does not exist it
    ''' is created; if it does, it is updated, so data for one PROGRESSIVO spread over several calls
    ''' builds up in the same row.
    ''' </summary>
    Private Sub ScriviD(ID As Long, sdProgressivo As Long, CodiceAz As String, ParamArray Dato() As String)
        On Error GoTo Errore
        Dim rs As New Recordset
        Dim i As Integer

        ' The row is selected by both keys, so the cursor finds either the existing row or EOF.
        rs.Open("SELECT * FROM D WHERE ID=" & ID & " AND PROGRESSIVO=" & sdProgressivo & "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        For i = LBound(Dato) To UBound(Dato)
            If IsNothing(Dato(i)) = True Then
                Dato(i) = ""
            End If
        Next i
        ' Defaults are set only for a new row; an existing row keeps its stored text, and the
        ' appending fields below continue from it.
        If rs.EOF = True Then
            rs.AddNew()
            rs.Fields("ID").Value = ID                                                              '0  '  1                                                     :  1    /  8   sempre a sinistra
            rs.Fields("PROGRESSIVO").Value = sdProgressivo
            rs.Fields("CodiceAz").Value = CodiceAz
            rs.Fields("CF").Value = ""
            rs.Fields("COGNOME").Value = ""
            rs.Fields("NOME").Value = ""
            rs.Fields("SESSO").Value = ""
            rs.Fields("DATANASCITA").Value = ""
            rs.Fields("COMUNENASCITA").Value = ""
            rs.Fields("PRNASCITA").Value = ""
            rs.Fields("CATECORIEPARTICOLARI").Value = ""
            rs.Fields("EVENTIECCEZ").Value = ""
            rs.Fields("CASIDIESCLUSIONE").Value = ""
            rs.Fields("COMUNE2014").Value = ""
            rs.Fields("PR2014").Value = ""
            rs.Fields("CODICECOMUNE2014").Value = ""
            rs.Fields("COMUNE2015").Value = ""
            rs.Fields("PR2015").Value = ""
            rs.Fields("CODICECOMUNE2015").Value = ""
            rs.Fields("RCF").Value = ""
            rs.Fields("ECF").Value = ""
            rs.Fields("ELOCALITA").Value = ""
            rs.Fields("EINDIRIZZO").Value = ""
            rs.Fields("ECODICESTATO").Value = ""
        End If
        For i = 1 To 75
            ' Single-entry fields such as CF are overwritten on each match, so when a code
            ' repeats, the last entry wins.
            If Trim(Mid(Dato(i), 1, 8)) = "DA002001" Then rs.Fields("CF").Value = Trim(Mid(Dato(i), 9, 16))                                        ': DA / 002001    CF                                  :   9 /  24          sempre a sinistra
            ' Each chunk is appended to the stored surname and the result is cut to 24 characters;
            ' for example "ROSSIBIANCHIVERDIN" plus "+ERIGIALLI" gives "ROSSIBIANCHIVERDINERIGIA".
            If Trim(Mid(Dato(i), 1, 8)) = "DA002002" Then rs.Fields("COGNOME").Value = Mid(rs.Fields("COGNOME").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 24)    ': DA / 002002    cognome                             :  25 /  48          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002003" Then rs.Fields("NOME").Value = Mid(rs.Fields("NOME").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 20)             ': DA / 002003    nome                                :  49 /  68          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002004" Then rs.Fields("SESSO").Value = Trim(Mid(Dato(i), 9, 16))                                      ': DA / 002004    sesso                               :  69 /  69          sempre a sinistra
            ' The birth date is passed through csData before it is stored, not copied as raw text.
            If Trim(Mid(Dato(i), 1, 8)) = "DA002005" Then rs.Fields("DATANASCITA").Value = csData(Trim(Mid(Dato(i), 9, 16)))                       ': DA / 002005    data di nascita [gg / mm / aaaa]    :  70 /  77          data: gg / mm / aaaa
            If Trim(Mid(Dato(i), 1, 8)) = "DA002006" Then rs.Fields("COMUNENASCITA").Value = Mid(rs.Fields("COMUNENASCITA").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 35)  ': DA / 002006    comune di nascita formato testuale  :  78 / 112          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002007" Then rs.Fields("PRNASCITA").Value = Trim(Mid(Dato(i), 9, 16))                                   ': DA / 002007    pr nascita formato testuale         : 113 / 114          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002008" Then rs.Fields("CATECORIEPARTICOLARI").Value = Trim(Mid(Dato(i), 9, 16))                         ': DA / 002008    Applicazione categorie particolari  : 115 / 115       0Zero, 1uno        
            If Trim(Mid(Dato(i), 1, 8)) = "DA002009" Then rs.Fields("EVENTIECCEZ").Value = Trim(Mid(Dato(i), 9, 16))                                 ': DA / 002009    eventi eccezionali                  : 116 / 116       0Zero, 1uno, sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002010" Then rs.Fields("CASIDIESCLUSIONE").Value = Trim(Mid(Dato(i), 9, 16))                             ': DA / 002010    casi di esclusione                  : 117 / 117       0Zero, 1uno, sempre a sinistra
            ' The text fields for municipalities, places, addresses and state codes use the same
            ' append-and-truncate pattern, with limits of 35, 40 or 16 characters.
            If Trim(Mid(Dato(i), 1, 8)) = "DA002020" Then rs.Fields("COMUNE2014").Value = Mid(rs.Fields("COMUNE2014").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 35)            ': DA / 002020    comune 2014 formato testuale        : 118 / 152          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002021" Then rs.Fields("PR2014").Value = Trim(Mid(Dato(i), 9, 16))                                     ': DA / 002021    pr 2014 formato testuale            : 153 / 154          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002022" Then rs.Fields("CODICECOMUNE2014").Value = Trim(Mid(Dato(i), 9, 16))                           ': DA / 002022    codice comune 2014                  : 155 / 158          sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002023" Then rs.Fields("COMUNE2015").Value = Mid(rs.Fields("COMUNE2015").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 35)            ': DA / 002023    comune 2015 formato testuale        : 159 / 193         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002024" Then rs.Fields("PR2015").Value = Trim(Mid(Dato(i), 9, 16))                                     ': DA / 002024    pr 2015 formato testuale            : 194 / 195         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002025" Then rs.Fields("CODICECOMUNE2015").Value = Trim(Mid(Dato(i), 9, 16))                           ': DA / 002025    codice comune 2015                  : 196 / 199         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002030" Then rs.Fields("RCF").Value = Trim(Mid(Dato(i), 9, 16))                                        ': DA / 002030    rappresentante fiscale              : 200 / 215         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002040" Then rs.Fields("ECF").Value = Trim(Mid(Dato(i), 9, 16))                                        ': DA / 002040    estero CF                           : 216 / 231         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002041" Then rs.Fields("ELOCALITA").Value = Mid(rs.Fields("ELOCALITA").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 40)          ': DA / 002041    estero Localita                     : 232 / 271         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002042" Then rs.Fields("EINDIRIZZO").Value = Mid(rs.Fields("EINDIRIZZO").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 40)          ': DA / 002042    estero Indirizzo                    : 272 / 311         sempre a sinistra
            If Trim(Mid(Dato(i), 1, 8)) = "DA002043" Then rs.Fields("ECODICESTATO").Value = Mid(rs.Fields("ECODICESTATO").Value + Replace(Trim(Mid(Dato(i), 9, 16)), "+", ""), 1, 16)       ': DA / 002043    estero Codice Stato                 : 312 / 327         sempre a sinistra
        Next i
        ' These flags and counters are reset on every call, including updates to an existing row,
        ' so earlier values in these columns are lost.
        rs.Fields("QUADROG").Value = False
        rs.Fields("QUADROH").Value = False
        rs.Fields("DatoAnomalo").Value = False
        rs.Fields("ORDINEINTERNO").Value = ""
        rs.Fields("NMODULIG").Value = 0
        rs.Fields("NMODULIH").Value = 0
        ' The send type comes from the shared array DDato, not from Dato, so DDato must be filled
        ' before the call: "A" gives "2", "S" gives "1", and anything else, including an empty
        ' string, gives "0".
        If DDato(9) = "A" Then
            rs.Fields("TIPOINVIO").Value = "2"
        Else
            If DDato(9) = "S" Then
                rs.Fields("TIPOINVIO").Value = "1"
            Else
                rs.Fields("TIPOINVIO").Value = "0"
            End If
        End If
        ' Both protocol columns are also copied from DDato on every call, overwriting what the row
        ' held before.
        rs.Fields("PROTOCOLLO_SOST_ANN").Value = DDato(6)
        rs.Fields("PROTOCOLLO").Value = DDato(7)
        rs.Update()
        rs.Close()
        Exit Sub
Errore:
        ' Handled as in ScriviCT: any answer except "N" resumes at the next statement, and "N"
        ' ends the program.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " " & "ScriviD", False) <> "N" Then Resume Next
        End
    End Sub

End Class

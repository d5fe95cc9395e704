Imports System.IO

Partial Public Class frmInvioTelematico
    Inherits System.Windows.Forms.Form

    ' Record B, C, D, G e H scritti nel file in corso (per il record Z)
    Private NRecordTipo(4) As Long

    ''' <summary>
    ''' Builds the telematic files for every checked model. After the checks and the folder choice,
    ''' it opens the first file with record A. For each checked model it writes B and C, then D, G
    ''' and H for each payee, and marks the model INVIATO. A new file is opened when the limit is
    ''' reached, and a final Z record closes the last file. FileCreati collects the names of all
    ''' files written, for the closing message.
    ''' </summary>
    Private Sub cmdTelematico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTelematico.Click
        ' If GestioneERRORE returns anything other than "N", Resume Next continues with the
        ' statement after the failing one; otherwise End terminates the whole application.
        On Error GoTo Errore
        Dim rsB As New ADODB.Recordset, rsD As New ADODB.Recordset, rs As New ADODB.Recordset, rsG2 As New ADODB.Recordset
        Dim zRow As Janus.Windows.GridEX.GridEXRow
        Dim Campi As New List(Of String)
        Dim i As Integer, ID As Long
        Dim CFInvio As String, NomeBase As String, Cartella As String, FileCreati As String
        Dim CFAz As String, RecordB As String, Testa As String

        ' Both checks run before any file is opened, so leaving here writes nothing.
        If VersioneDemo() = True Then Exit Sub
        If Controlladati() = False Then Exit Sub

        ' Cancelling the dialog leaves without writing any file.
        If FolderBrowserDialogFileTelematico.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Cartella = FolderBrowserDialogFileTelematico.SelectedPath

        lblAttesa.Visible = True
        ' Refresh forces the wait label to paint before the long loop blocks the UI thread.
        Refresh()
        Cursor.Current = Cursors.WaitCursor

        ' Con un solo modello oltre LimiteRecordXFile record si scrive un file ogni LimiteRecordXFile record
        ContaRecord()
        ' The sender's CF goes both into the file name and, through ApriFileTelematico, into
        ' record A.
        CFInvio = Trim(cmbCF.SelectedValue)
        NomeBase = Path.Combine(Cartella, "CU2015_" & CFInvio & "_" & FormattaDataFile(FormatDateTime(Now, DateFormat.ShortDate)))
        ' ApriFileTelematico adds "_n" and ".txt" to NomeBase, so every split file shares this
        ' base name.
        FileCreati = ApriFileTelematico(NomeBase, CFInvio)

        For i = 0 To rptcListaModelli.RowCount - 1
            ' Setting Row moves the selection, and SelectedItems(0) on the next line then reads
            ' row i; the two lines must stay in this order.
            rptcListaModelli.Row = i
            zRow = rptcListaModelli.SelectedItems(0).GetRow
            ' Cell 0 holds the check mark and cell 1 the model ID used by every query below.
            If zRow.Cells(0).Value = True Then
                ID = CLng(zRow.Cells(1).Value)

                'RECORD B: AZIENDA E FRONTESPIZIO
                rsB.Open("SELECT AB_AZIENDE.*, AB_FRONTESPIZIO.* FROM AB_AZIENDE INNER JOIN AB_FRONTESPIZIO ON AB_AZIENDE.CodiceAz = AB_FRONTESPIZIO.CodiceAz WHERE AB_FRONTESPIZIO.ID=" & ID, Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                ' CFAz is reused in the head of every C, D, G and H record of this model.
                CFAz = TestoCampo(rsB.Fields("CF").Value)
                ' Persona selects which identity goes into B: surname and name for a person, RS
                ' otherwise, with the other fields left blank.
                Dim Persona As Boolean = CasellaCampo(rsB.Fields("Persona").Value) = "X"
                RecordB = "B" & FormattaStringaCPosizionali(CFAz, 16, "CF") & FormattaStringaCPosizionali("1", 8, "NU") & Space(65) _
                    & FormattaStringaCPosizionali(IIf(EsistonoRecorDiAnnullamento(ID), "X", ""), 1, "CB") _
                    & FormattaStringaCPosizionali(IIf(EsistonoRecorDiSostituzione(ID), "X", ""), 1, "CB") _
                    & FormattaStringaCPosizionali(IIf(Persona, TestoCampo(rsB.Fields("COGNOME").Value), ""), 24, "AN") _
                    & FormattaStringaCPosizionali(IIf(Persona, TestoCampo(rsB.Fields("NOME").Value), ""), 20, "AN") _
                    & FormattaStringaCPosizionali(IIf(Persona, "", TestoCampo(rsB.Fields("RS").Value)), 60, "AN") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("EMAIL").Value), 100, "AN") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("TEL_FAX").Value), 12, "AN") & Space(12) _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("RCF").Value), 16, "CF") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("RCODICECARICA").Value), 2, "AN") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("RCOGNOME").Value), 24, "AN") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("RNOME").Value), 20, "AN") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("RCFRS").Value), 11, "AN") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("NG").Value), 8, "NU") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("NH").Value), 8, "NU") _
                    & FormattaStringaCPosizionali(CasellaCampo(rsB.Fields("CT").Value), 1, "CB") & Space(1) _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("INTCF").Value), 16, "CF") _
                    & FormattaStringaCPosizionali(TestoCampo(rsB.Fields("TIPO_IMPEGNO").Value), 1, "AN") _
                    & FormattaData(TestoCampo(rsB.Fields("DATAIMPEGNO").Value))
                ' Padding to 1897 and appending "A" gives the same 1898-character length that
                ' ScriviRecordCampi produces.
                RecordB = RecordB.PadRight(1897) & "A"
                ' RecordB stays in its variable so it can be written again at the top of each new
                ' file after a split.
                ScriviRecord(RecordB)

                'RECORD C: DATI DEL CERTIFICATORE
                rs.Open("SELECT * FROM CT WHERE ID=" & ID, Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                ' Record C is written only when a CT row exists for the model.
                If Not rs.EOF Then
                    Campi.Clear()
                    AggiungiCampi(Campi, rs, "CT001002 CELLULARE AN", "CT001003 EMAIL AN", "CT002001 FISCONLINE CB", "CT002002 CODSEDEENTRATEL AN", _
                                  "CT003001 INTCF CF", "CT003002 INTCODSEDEENTRATEL AN", "CT003003 INTCELLULARE AN", "CT003004 INTEMAIL AN")
                    ' The C head uses module 1, an empty payee CF and progressive 0.
                    ScriviRecordCampi(TestaRecord("C", CFAz, 1, "", 0), Campi)
                End If
                ' rs is reused for several queries, so it has to be closed before each new Open.
                rs.Close()

                rsD.Open("SELECT * FROM D WHERE ID=" & ID & " ORDER BY PROGRESSIVO", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                Do While Not rsD.EOF
                    ' Oltre il limite il percipiente va in un nuovo file, che riparte dai record A e B (resta il posto per Z)
                    If TotInvii > 0 And NRecordScritto >= LimiteRecordXFile - 1 Then
                        ' Closing first writes Z with this file's counters; ProgrInvio is
                        ' incremented before reopening so the new name gets the next suffix.
                        ChiudiFileTelematico()
                        ProgrInvio = ProgrInvio + 1
                        FileCreati = FileCreati & vbCrLf & ApriFileTelematico(NomeBase, CFInvio)
                        ScriviRecord(RecordB)
                    End If

                    'RECORD D: PERCIPIENTE
                    Testa = TestaRecord("D", CFAz, 1, TestoCampo(rsD.Fields("CF").Value), rsD.Fields("PROGRESSIVO").Value)
                    Testa = Mid(Testa, 1, 46) & FormattaStringaCPosizionali(TestoCampo(rsD.Fields("PROTOCOLLO_SOST_ANN").Value), 17, "NU") _
                        & FormattaStringaCPosizionali(TestoCampo(rsD.Fields("PROTOCOLLO").Value), 6, "NU") & Space(14)
                    ' A TIPOINVIO of "2" becomes "A", "1" becomes "S", and any other value, empty
                    ' included, becomes a blank.
                    Select Case TestoCampo(rsD.Fields("TIPOINVIO").Value)
                        Case "2" : Testa = Testa & "A"
                        Case "1" : Testa = Testa & "S"
                        Case Else : Testa = Testa & " "
                    End Select
                    Campi.Clear()
                    ' The DA001 fields come from rsB, so rsB has to stay open for the whole payee
                    ' loop.
                    AggiungiCampi(Campi, rsB, "DA001004 COMUNE AN", "DA001005 PR AN", "DA001006 CAP AN", "DA001007 INDIRIZZO AN", _
                                  "DA001008 TEL_FAX AN", "DA001009 EMAIL AN", "DA001010 CODICEATTIVITA AN", "DA001011 CODICESEDE AN")
                    AggiungiCampi(Campi, rsD, "DA002001 CF CF", "DA002002 COGNOME AN", "DA002003 NOME AN", "DA002004 SESSO AN", "DA002005 DATANASCITA DT", _
                                  "DA002006 COMUNENASCITA AN", "DA002007 PRNASCITA AN", "DA002008 CATECORIEPARTICOLARI AN", "DA002009 EVENTIECCEZ AN", _
                                  "DA002010 CASIDIESCLUSIONE AN", "DA002020 COMUNE2014 AN", "DA002021 PR2014 AN", "DA002022 CODICECOMUNE2014 AN", _
                                  "DA002023 COMUNE2015 AN", "DA002024 PR2015 AN", "DA002025 CODICECOMUNE2015 AN", "DA002030 RCF CF", _
                                  "DA002040 ECF AN", "DA002041 ELOCALITA AN", "DA002042 EINDIRIZZO AN", "DA002043 ECODICESTATO AN")
                    ' The signature date and flag also come from the model's frontispiece in rsB.
                    AggiungiCampi(Campi, rsB, "DA003001 DATAFIRMA DT", "DA003002 FIRMA CB")
                    ScriviRecordCampi(Testa.PadRight(89), Campi)

                    'RECORD G: UN MODULO G1 CON IL SUO G2
                    rs.Open("SELECT * FROM G1 WHERE ID=" & ID & " AND PROGRESSIVO=" & CLng(rsD.Fields("PROGRESSIVO").Value) & " ORDER BY MODULO", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    Do While Not rs.EOF
                        Campi.Clear()
                        AggiungiCampiRiga(Campi, rs)
                        rsG2.Open("SELECT * FROM G2 WHERE ID=" & ID & " AND PROGRESSIVO=" & CLng(rsD.Fields("PROGRESSIVO").Value) & " AND MODULO=" & CLng(rs.Fields("MODULO").Value), Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                        ' When no G2 row matches, the G record carries only the G1 fields.
                        If Not rsG2.EOF Then AggiungiCampiRiga(Campi, rsG2)
                        rsG2.Close()
                        ScriviRecordCampi(TestaRecord("G", CFAz, rs.Fields("MODULO").Value, TestoCampo(rsD.Fields("CF").Value), rsD.Fields("PROGRESSIVO").Value), Campi)
                        rs.MoveNext()
                    Loop
                    rs.Close()

                    'RECORD H: UN MODULO H
                    rs.Open("SELECT * FROM H WHERE ID=" & ID & " AND PROGRESSIVO=" & CLng(rsD.Fields("PROGRESSIVO").Value) & " ORDER BY MODULO", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    Do While Not rs.EOF
                        Campi.Clear()
                        AggiungiCampiRiga(Campi, rs)
                        ScriviRecordCampi(TestaRecord("H", CFAz, rs.Fields("MODULO").Value, TestoCampo(rsD.Fields("CF").Value), rsD.Fields("PROGRESSIVO").Value), Campi)
                        rs.MoveNext()
                    Loop
                    rs.Close()

                    rsD.MoveNext()
                Loop
                rsD.Close()
                ' rsB is closed only after the payee loop, because the D records read address and
                ' signature fields from it.
                rsB.Close()

                ' Il modello scritto risulta inviato
                rs.Open("SELECT * FROM AB_FRONTESPIZIO WHERE ID=" & ID, Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                rs.Fields("INVIATO").Value = True
                rs.Update()
                rs.Close()
            End If
        Next

        ' Writes Z for the last file opened, whether or not it was split.
        ChiudiFileTelematico()

        lblAttesa.Visible = False
        Cursor.Current = Cursors.Default
        MsgBox("File telematico creato:" & vbCrLf & FileCreati, MsgBoxStyle.Information, Me.Text)
        RichiamaModelli()

        Exit Sub
Errore:
        Dim stRr As String
        stRr = GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "cmdTelematico_Click", False)
        If stRr <> "N" Then
            Resume Next
        End If
        End
    End Sub

    ''' <summary>
    ''' Apre il file (con il numero d'invio quando il flusso è diviso) e scrive il record A.
    ''' </summary>
    Private Function ApriFileTelematico(ByVal NomeBase As String, ByVal CFInvio As String) As String
        ' With ProgrInvio at 0 the name is NomeBase & ".txt"; at 2 it becomes NomeBase & "_2.txt".
        Dim NomeFile As String = NomeBase & IIf(ProgrInvio > 0, "_" & ProgrInvio, "") & ".txt"
        ' False opens the file for overwrite, so an existing file with the same name is replaced.
        wNomeFile = New StreamWriter(NomeFile, False)
        ' Both counters are reset for each file, so the Z record counts only the records of its
        ' own file.
        NRecordScritto = 0
        NRecordTipo = New Long(4) {}
        ScriviRecord(RecordAdiTesta(CFInvio))
        Return NomeFile
    End Function

    Private Sub ChiudiFileTelematico()
        ' Z is passed through ScriviRecord like any other record. It adds to NRecordScritto but
        ' not to NRecordTipo, because "Z" is not in "BCDGH".
        ScriviRecord(RecordZdiCoda(NRecordTipo(0), NRecordTipo(1), NRecordTipo(2), NRecordTipo(3), NRecordTipo(4)))
        wNomeFile.Close()
    End Sub

    Private Sub ScriviRecord(ByVal Record As String)
        wNomeFile.Write(Record & vbCrLf)
        NRecordScritto = NRecordScritto + 1
        ' The position in "BCDGH" is the counter slot: a record starting with "G" increments
        ' NRecordTipo(3). Records A and Z add only to NRecordScritto.
        If "BCDGH".IndexOf(Record.Substring(0, 1)) >= 0 Then NRecordTipo("BCDGH".IndexOf(Record.Substring(0, 1))) += 1
    End Sub

    ''' <summary>
    ''' Colonne 1-89 dei record C, D, G e H: tipo, CF del sostituto, modulo, CF del percipiente, progressivo.
    ''' </summary>
    Private Function TestaRecord(ByVal Tipo As String, ByVal CFAz As String, ByVal Modulo As Object, ByVal CFPercipiente As String, ByVal Progressivo As Object) As String
        ' The five parts take 1+16+8+16+5 = 46 columns; PadRight fills the rest up to column 89
        ' with blanks.
        Return (Tipo & FormattaStringaCPosizionali(CFAz, 16, "CF") & FormattaStringaCPosizionali(CStr(Modulo), 8, "NU") _
            & FormattaStringaCPosizionali(CFPercipiente, 16, "CF") & FormattaStringaCPosizionali(CStr(Progressivo), 5, "NU")).PadRight(89)
    End Function

    ''' <summary>
    ''' Scrive la testa con 75 campi di 24 caratteri dalla colonna 90, in altri record con la stessa
    ''' testa quando i campi sono di più; ogni record è lungo 1898 caratteri e finisce con "A".
    ''' </summary>
    Private Sub ScriviRecordCampi(ByVal Testa As String, ByVal Campi As List(Of String))
        Dim i As Integer = 0
        Do
            Dim Record As String = Testa
            ' A record stops taking fields once it reaches 89 + 75*24 = 1889 characters. With
            ' 24-character fields that is at most 75 fields per record. For example, 80 fields
            ' give one full record and a second record with the same head and 5 fields.
            Do While i < Campi.Count AndAlso Len(Record) < 89 + 75 * 24
                Record = Record & Campi(i)
                i = i + 1
            Loop
            ' Because this is a Do…Loop While, an empty Campi still writes one record holding only
            ' the head.
            ScriviRecord(Record.PadRight(1897) & "A")
        Loop While i < Campi.Count
    End Sub

    ''' <summary>
    ''' Mappa: "codice colonna tipo", per le colonne che frmImportaFile rilegge con quel codice.
    ''' </summary>
    Private Sub AggiungiCampi(ByVal Campi As List(Of String), ByVal Rs As ADODB.Recordset, ByVal ParamArray Mappa() As String)
        For Each M As String In Mappa
            ' Each map entry holds three space-separated parts: field code, column name and format
            ' type.
            Dim P() As String = Split(M, " ")
            AggiungiCampo(Campi, P(0), Rs.Fields(P(1)).Value, P(2))
        Next
    End Sub

    ''' <summary>
    ''' Le colonne di G1, G2 e H si chiamano come il codice del campo; le date di G1 vanno come date.
    ''' </summary>
    Private Sub AggiungiCampiRiga(ByVal Campi As List(Of String), ByVal Rs As ADODB.Recordset)
        For Each F As ADODB.Field In Rs.Fields
            ' The pattern accepts eight-character names such as "DA001004" (two letters, three
            ' digits, a letter or digit, two digits), so key columns like ID, PROGRESSIVO and
            ' MODULO are skipped.
            If F.Name Like "[A-Z][A-Z]###[0-9A-Z]##" Then
                ' The format type comes from the value's variant type. String columns DB001008 and
                ' DB001009 are formatted as dates.
                Select Case VarType(F.Value)
                    Case VariantType.Boolean : AggiungiCampo(Campi, F.Name, F.Value, "CB")
                    Case VariantType.String : AggiungiCampo(Campi, F.Name, F.Value, IIf(F.Name = "DB001008" Or F.Name = "DB001009", "DT", "AN"))
                    Case VariantType.Date : AggiungiCampo(Campi, F.Name, F.Value, "DT")
                    Case VariantType.Double, VariantType.Single, VariantType.Decimal, VariantType.Currency : AggiungiCampo(Campi, F.Name, F.Value, "VP")
                    Case Else : AggiungiCampo(Campi, F.Name, F.Value, "NU")
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Un campo: 8 caratteri di codice e 16 di valore. I campi vuoti, a zero o non barrati restano
    ''' fuori; un valore più lungo di 16 caratteri prosegue in altri campi dello stesso codice che
    ''' iniziano con "+".
    ''' </summary>
    Private Sub AggiungiCampo(ByVal Campi As List(Of String), ByVal Codice As String, ByVal Valore As Object, ByVal Tipo As String)
        Dim Testo As String
        ' Null values add nothing, so the field is simply absent from the record.
        If IsDBNull(Valore) OrElse Valore Is Nothing Then Exit Sub
        Select Case Tipo
            Case "CB"
                ' A false flag is left out; a true one is written as "X".
                If Not CBool(Valore) Then Exit Sub
                Testo = "X"
            Case "VP", "NU"
                ' Zero amounts and numbers are left out.
                If CDbl(Valore) = 0 Then Exit Sub
                Testo = CStr(Valore)
            Case Else
                ' Text is trimmed first, so a value made only of spaces is left out as empty.
                Testo = Trim(CStr(Valore))
                If Testo = "" Then Exit Sub
        End Select
        ' For example, a 40-character value gives three fields: characters 1-16, then "+" with
        ' 17-31, then "+" with 32-40.
        Campi.Add(Codice & FormattaStringaCNonPosizionali(Mid(Testo, 1, 16), Tipo))
        ' Mid returns an empty string when the text is 16 characters or shorter, so the loop below
        ' adds no continuation field.
        Testo = Mid(Testo, 17)
        Do While Testo <> ""
            Campi.Add(Codice & FormattaStringaCNonPosizionali("+" & Mid(Testo, 1, 15), Tipo))
            Testo = Mid(Testo, 16)
        Loop
    End Sub

    Private Function TestoCampo(ByVal Valore As Object) As String
        ' Null or Nothing becomes an empty string, so callers can format fields without testing
        ' for missing values.
        If IsDBNull(Valore) OrElse Valore Is Nothing Then Return ""
        Return CStr(Valore)
    End Function

    ''' <summary>
    ''' "X" per un sì/no vero, come lo vuole il tipo "CB".
    ''' </summary>
    Private Function CasellaCampo(ByVal Valore As Object) As String
        ' A null flag counts as unchecked and gives an empty string.
        If IsDBNull(Valore) OrElse Valore Is Nothing Then Return ""
        If CBool(Valore) Then Return "X"
        Return ""
    End Function

End Class

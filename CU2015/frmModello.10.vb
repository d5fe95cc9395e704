' Reads one year of withholding movements (2014, fixed in the code) from the archive opened by
' ApriDBAbaco and turns them into rows passed to AggiungiRiga. The movements are grouped by payee
' and tax code. For each group, identity and address fields are gathered from Anagrafiche and
' AnaPerFis, and the group's amounts are summed. Everything is then copied, truncated, into Dato
' and the AU001 values, with Sconta raised by any failed check. The shared BaseAbaco connection is
' closed before AttivaFiltro and AccendiLBLAnomalie run, so they run after every row has been
' added.
Imports ADODB
Imports Microsoft.Win32.Registry
Imports System.Math
Imports Janus.Windows.GridEX
Imports System.Globalization.CultureInfo
Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces one AggiungiRiga call per distinct CodiceAna and TipoTributo pair found among the
    ''' period's movements with AzioneSuRitenuta equal to R. Rows that fail a check are still added,
    ''' with Sconta set in Dato(24).
    ''' </summary>
    Private Sub ImportQuadroH_Da_Abaco()

        ' Any runtime error jumps to errori, where GestioneErrore decides whether execution
        ' resumes after the failing statement or the sub ends.
        On Error GoTo errori
        Cursor.Current = Cursors.WaitCursor

        Dim Riga() As String
        Dim AppoggioStringa As String
        Dim DataAppoggio As Date
        Dim Inizio As Date
        Dim Fine As Date
        Dim Mese As Date

        'Con lo script ho già verificato che ci siano DateInizio e DataFineInvioTelematico

        Dim Tributo As String
        Dim TipoTributo As String

        ' The period bounds are built from year, month and day, whatever the current culture.
        ' Both bounds are inclusive in the queries below.
        Inizio = New Date(2014, 1, 1)
        Fine = New Date(2014, 12, 31)
        ' Selects the tab at index 2 and repaints the form before the long loop, which does not
        ' yield to the message pump.
        tabModello.TabPages(2).Selected = True
        Me.Refresh()

        '1,   massimo 16  caratteri
        'CodiceFiscale
        '2,   massimo 24  caratteri
        'Cognome
        '3,   massimo 20  caratteri
        'Nome
        '4,   carattere
        'Sesso
        '5,   massimo 10  caratteri
        'dataNascita
        '6,  massimo 35  caratteri
        'Comune di nascita
        '7,   massimo 2  caratteri
        'provincia di nascita
        '8,   massimo 3   caratteri
        'cod.stato Estero
        '9,   massimo 1   carattere
        'Codice eLemento
        '10,  Massimo 1  carattere
        'tipo carica
        '11,  massimo 35  caratteri
        'comune
        '12   massimo 2  cartteri
        'Provincia
        '13   massimo 4 caratteri
        'Codice del comune
        '14,  massimo 35  caratteri
        'Comune
        '15   massimo 2  cartteri
        'Provincia
        '16   massimo 4 caratteri
        'Codice del comune
        '17   max 16 caratteri
        'TefoNO
        '18   max 16 caratteri
        'Fax
        '19   max 40 caratteri
        'Email
        '20   max 40 caratteri
        'PEC
        '21   max 16 caratteri
        'CodiceAttivita 

        Dim CapitaleImmatricolato As String
        Dim Anno As String

        Dim AppoggioPrevidenziale As String
        Dim Appoggio3 As String


        Dim ConvAttivita As Boolean
        Dim Oggi As Date

        Dim Rs As Recordset
        Dim RsRitenute As Recordset

        Dim RsAna As Recordset
        Dim RsAnaPerFis As Recordset
        Dim NumeroDitte As Integer
        Dim Riga1 As String
        Dim Riga2 As String
        Dim Riga3 As String
        Dim org1 As String
        Dim ComuneEsteroDestinatario As String
        Dim StatoEsteroDestinatario As String
        Dim ProvinciaDestinatario As String
        Dim ComuneDestinatario As String



        Dim ValoreCorrente As Integer

        Dim ImportoLiquidato As String

        Dim MeseRapp As Integer
        Dim Anomalia As Boolean
        Dim Sconta As Boolean
        Dim TotaleCorrisposto As Decimal
        Dim QuotaProvvigioni As Decimal
        Dim SpeseAnticipate As Decimal
        Dim Imponibile As Decimal
        Dim ImportoRitenuta As Decimal
        Dim RitenutaSospesa As Decimal
        Dim Diff As Decimal
        Dim ContTelematico As String
        Dim CodiceContoAppoggio As String
        Dim CodiceAttivitaAppoggio As String
        Dim Contatore As Long
        Dim Tipo As Integer
        Dim num As Integer
        Dim num2 As Integer
        Dim Ritenuta As String


        Tributo = ""

        ProvinciaDestinatario = ""
        ComuneDestinatario = ""
        StatoEsteroDestinatario = ""
        ComuneEsteroDestinatario = ""
        Anno = "2014"

        TipoTributo = ""
        Tributo = ""

        ' The server type read from the registry (ACCESS when unset) is passed to DQ with every
        ' date, alongside the MM/dd/yyyy format.
        AppoggioStringa = GetSetting("AbaAziendale", "Costanti", "TipoServer", "ACCESS")
        'apre il database
        If ApriDBAbaco() = False Then
            MsgBox("Non è stato trovato l'archivio di Abaco Enterprise oppure non è più in linea.", vbExclamation, "Controllo archivio Abaco Enterprise")
            Exit Sub
        End If

        ' Each inner recordset is opened and closed once per group, because an ADO Recordset
        ' cannot be reopened while it is still open.
        Rs = New Recordset
        RsAna = New Recordset
        RsAnaPerFis = New Recordset
        RsRitenute = New Recordset

        ' Sizes Riga as indices 0 to 21; index 0 is never used, so field numbers match the list
        ' above.
        ReDim Riga(21)

        ' Returns one record per payee and tax code pair, with both date bounds inclusive, so a
        ' payee with two tax codes yields two rows.
        Rs.Open("SELECT CodiceAna, TipoTributo FROM MovRA WHERE CODICEAZ='" & Replace(CodAnaAzienda, "'", "''") & "' AND DataOperazione>=" & DQ(Inizio, "MM/dd/yyyy", AppoggioStringa) & " and DataOperazione<=" & DQ(Fine, "MM/dd/yyyy", AppoggioStringa) & " And AzioneSuRitenuta='R' GROUP BY CodiceAna, TipoTributo", BaseAbaco, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

        'PROFESSIONISTI 

        While Not Rs.EOF

            ' Clears every field so no value carries over from the previous payee when a lookup
            ' finds nothing.
            For num = 1 To 21
                Riga(num) = ""
            Next


            'Provo prima in anagrafiche o in anagrafiche studio
            RsAna.Open("SELECT * FROM Anagrafiche where CodiceAna='" & Replace(Rs.Fields("CodiceAna").Value & "", "'", "''") & "'", BaseAbaco, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
            ' AnaPerFis is consulted only inside this branch, so a payee missing from Anagrafiche
            ' keeps all fields blank and is later flagged through Sconta.
            If Not RsAna.EOF Then


                If Not IsDBNull(RsAna.Fields("CodiceFiscale").Value) Then
                    Riga(1) = RsAna.Fields("CodiceFiscale").Value
                End If

                If Not IsDBNull(RsAna.Fields("RagioneSociale").Value) Then
                    ' Line breaks are stripped so a multi-line name does not split the field.
                    Riga(2) = Replace(RsAna.Fields("RagioneSociale").Value, vbCrLf, "")
                End If

                If Not IsDBNull(RsAna.Fields("Nome").Value) Then
                    Riga(3) = Replace(RsAna.Fields("Nome").Value, vbCrLf, "")
                End If

                ' Default sex, replaced by AnaPerFis and then by the value derived from the fiscal
                ' code when one exists.
                Riga(4) = "M"

                '5,   massimo 10  caratteri
                'dataNascita
                '6,  massimo 35 caratteri
                'Comune di nascita
                '7,   massimo 2  caratteri
                'provincia di nascita
                '8,   massimo 3   caratteri
                'cod.stato Estero
                '9,   massimo 1   carattere
                'Codice eLemento
                '10,  Massimo 1  carattere
                'tipo carica

                Riga(5) = ""
                Riga(6) = ""
                Riga(7) = ""
                Riga(8) = ""
                Riga(9) = ""
                Riga(10) = ""

                If Not IsDBNull(RsAna.Fields("Comune").Value) Then
                    Riga(11) = RsAna.Fields("Comune").Value
                End If

                If Not IsDBNull(RsAna.Fields("Provincia").Value) Then
                    Riga(12) = RsAna.Fields("Provincia").Value
                End If
                ' When Provincia is blank, it is looked up from the Comune name; an empty Comune
                ' gives whatever ProvinciaDaComune returns for an empty string.
                If Trim(Riga(12)) = "" Then
                    Riga(12) = ProvinciaDaComune(Riga(11))
                End If

                Riga(13) = CodiceComuneDaComune(Riga(11))

                ' Fields 14 to 16 are filled from the same Comune and Provincia columns as fields
                ' 11 to 13, so both address groups start identical.
                If Not IsDBNull(RsAna.Fields("Comune").Value) Then
                    Riga(14) = RsAna.Fields("Comune").Value
                End If

                If Not IsDBNull(RsAna.Fields("Provincia").Value) Then
                    Riga(15) = RsAna.Fields("Provincia").Value
                End If
                If Trim(Riga(15)) = "" Then
                    Riga(15) = ProvinciaDaComune(Riga(14))
                End If
                Riga(16) = CodiceComuneDaComune(Riga(14))

                '17,   massimo 16 caratteri
                'Telefono
                '18,   massimo 16 caratteri
                'Fax
                '19,   massimo 40 caratteri
                'Email
                '20,   massimo 40 caratteri
                'PEC
                '21,   massimo 16 caratteri
                'Codice Attività
                Riga(17) = ""
                Riga(18) = ""
                Riga(19) = ""
                Riga(20) = ""
                Riga(21) = ""

                'CF, cognome, nome, sesso, datanascita, comune nascita , provincia nascita, stato estero, cod elemento, tipo carica

                RsAnaPerFis.Open("SELECT * FROM AnaPerFis where CodiceAna='" & Replace(Rs.Fields("CodiceAna").Value & "", "'", "''") & "'", BaseAbaco, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                ' AnaPerFis values win for surname, name, sex and birth data, but only fill fiscal
                ' code and address fields that are still blank.
                If Not RsAnaPerFis.EOF Then
                    If Riga(1) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("CodiceFiscale").Value) Then
                            Riga(1) = RsAnaPerFis.Fields("CodiceFiscale").Value
                        End If
                    End If

                    ' The surname replaces RagioneSociale in field 2 whenever the person record
                    ' has one.
                    If Not IsDBNull(RsAnaPerFis.Fields("Cognome").Value) Then
                        Riga(2) = Replace(RsAnaPerFis.Fields("Cognome").Value, vbCrLf, "")
                    End If

                    If Not IsDBNull(RsAnaPerFis.Fields("Nome").Value) Then
                        Riga(3) = Replace(RsAnaPerFis.Fields("Nome").Value, vbCrLf, "")
                    End If

                    If Not IsDBNull(RsAnaPerFis.Fields("Sesso").Value) Then
                        Riga(4) = RsAnaPerFis.Fields("Sesso").Value
                    End If

                    If Not IsDBNull(RsAnaPerFis.Fields("DataNascita").Value) Then
                        ' The short date format follows the current culture, but this value is
                        ' replaced below when a fiscal code is present.
                        Riga(5) = FormatDateTime(RsAnaPerFis.Fields("DataNascita").Value, vbShortDate)
                    End If

                    If Not IsDBNull(RsAnaPerFis.Fields("ComuneNascita").Value) Then
                        Riga(6) = RsAnaPerFis.Fields("ComuneNascita").Value
                    End If

                    If Not IsDBNull(RsAnaPerFis.Fields("ProvinciaNascita").Value) Then
                        Riga(7) = RsAnaPerFis.Fields("ProvinciaNascita").Value
                    End If
                    ' The birth province falls back to a lookup from ComuneNascita, mirroring the
                    ' residence fallback.
                    If Trim(Riga(7)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("ComuneNascita").Value) Then
                            Riga(7) = ProvinciaDaComune(RsAnaPerFis.Fields("ComuneNascita").Value)
                        End If
                    End If

                    If Trim(Riga(11)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("Comune").Value) Then
                            Riga(11) = RsAnaPerFis.Fields("Comune").Value
                        End If
                    End If

                    If Trim(Riga(12)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("Provincia").Value) Then
                            Riga(12) = RsAnaPerFis.Fields("Provincia").Value
                        End If
                    End If
                    If Trim(Riga(12)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("Comune").Value) Then
                            Riga(12) = ProvinciaDaComune(RsAnaPerFis.Fields("Comune").Value)
                        End If
                    End If
                    ' Recomputed because field 11 may have just been filled from AnaPerFis.
                    Riga(13) = CodiceComuneDaComune(Riga(11))

                    If Trim(Riga(14)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("Comune").Value) Then
                            Riga(14) = RsAnaPerFis.Fields("Comune").Value
                        End If
                    End If

                    If Trim(Riga(15)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("Provincia").Value) Then
                            Riga(15) = RsAnaPerFis.Fields("Provincia").Value
                        End If
                    End If
                    If Trim(Riga(15)) = "" Then
                        If Not IsDBNull(RsAnaPerFis.Fields("Comune").Value) Then
                            Riga(15) = ProvinciaDaComune(RsAnaPerFis.Fields("Comune").Value)
                        End If
                    End If
                    Riga(16) = CodiceComuneDaComune(Riga(14))

                End If
                RsAnaPerFis.Close()
            End If

            RsAna.Close()

            ' Sex, birth date and birth comune derived from the fiscal code override anything read
            ' from the tables whenever the code is not blank.
            If Trim(Riga(1)) <> "" Then
                Riga(4) = SessoDaCodiceFiscale(Riga(1))
            End If

            If Trim(Riga(1)) <> "" Then
                Riga(5) = DataNascitaDaCodiceFicale(Riga(1))
            End If

            'estraggo solo il comune
            If Trim(Riga(1)) <> "" Then
                Riga(6) = ComuneNascitaDaCodiceFiscale(Riga(1))
            End If

            ' Totals are reset for each group, so the sums below cover only one payee and tax code
            ' pair.
            TotaleCorrisposto = 0
            QuotaProvvigioni = 0
            SpeseAnticipate = 0
            Imponibile = 0
            ImportoRitenuta = 0
            RitenutaSospesa = 0

            ' Selects the individual movements of the current pair with the same period and R
            ' filter as the grouping query.
            RsRitenute.Open("SELECT * FROM MovRA WHERE CODICEAZ='" & Replace(CodAnaAzienda, "'", "''") & "' AND DataOperazione>=" & DQ(Inizio, "MM/dd/yyyy", AppoggioStringa) & " and DataOperazione<=" & DQ(Fine, "MM/dd/yyyy", AppoggioStringa) & " And AzioneSuRitenuta='R' AND CodiceAna='" & Replace(Rs.Fields("CodiceAna").Value & "", "'", "''") & "' AND TipoTributo='" & Replace(Rs.Fields("TipoTributo").Value & "", "'", "''") & "'", BaseAbaco, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
            While Not RsRitenute.EOF

                If Not IsDBNull(RsRitenute.Fields("TipoTributo").Value) Then
                    TipoTributo = RsRitenute.Fields("TipoTributo").Value
                End If

                If Not IsDBNull(RsRitenute.Fields("DataOperazione").Value) Then
                    ' Anno ends up holding the year of the last movement read.
                    Anno = Year(RsRitenute.Fields("DataOperazione").Value)
                End If

                If Not IsDBNull(RsRitenute.Fields("TotaleCorrisposto").Value) Then
                    TotaleCorrisposto = TotaleCorrisposto + RsRitenute.Fields("TotaleCorrisposto").Value
                End If
                ' SommaNonSoggetta and QuotaProvvigioni are both added into QuotaProvvigioni, so a
                ' movement with 30 and 20 contributes 50.
                If Not IsDBNull(RsRitenute.Fields("SommaNonSoggetta").Value) Then
                    QuotaProvvigioni = QuotaProvvigioni + RsRitenute.Fields("SommaNonSoggetta").Value
                End If

                If Not IsDBNull(RsRitenute.Fields("QuotaProvvigioni").Value) Then
                    QuotaProvvigioni = QuotaProvvigioni + RsRitenute.Fields("QuotaProvvigioni").Value
                End If
                ' SommaNonSoggettaConv and SpeseAnticipate are both accumulated into
                ' SpeseAnticipate; null fields contribute nothing.
                If Not IsDBNull(RsRitenute.Fields("SommaNonSoggettaConv").Value) Then
                    SpeseAnticipate = SpeseAnticipate + RsRitenute.Fields("SommaNonSoggettaConv").Value
                End If
                If Not IsDBNull(RsRitenute.Fields("SpeseAnticipate").Value) Then
                    SpeseAnticipate = SpeseAnticipate + RsRitenute.Fields("SpeseAnticipate").Value
                End If

                If Not IsDBNull(RsRitenute.Fields("Imponibile").Value) Then
                    Imponibile = Imponibile + RsRitenute.Fields("Imponibile").Value
                End If
                If Not IsDBNull(RsRitenute.Fields("ImportoRitenuta").Value) Then
                    ImportoRitenuta = ImportoRitenuta + RsRitenute.Fields("ImportoRitenuta").Value
                End If
                If Not IsDBNull(RsRitenute.Fields("RitenutaSospesa").Value) Then
                    RitenutaSospesa = RitenutaSospesa + RsRitenute.Fields("RitenutaSospesa").Value
                End If
                RsRitenute.MoveNext()
            End While
            RsRitenute.Close()



            ' Sconta only moves from False to True below, so any single failed check marks the
            ' row.
            Sconta = False

            If Trim(Riga(1)) = "" Then Sconta = True

            If CheckCodFiscale(Riga(1)) = False Then Sconta = True

            If Trim(Riga(2)) = "" Then Sconta = True

            ' A fiscal code that is not purely numeric also requires name, sex, a valid birth
            ' date, birth comune and birth province.
            If IsNumeric(Riga(1)) = False Then

                If Trim(Riga(3)) = "" Then Sconta = True
                If Trim(Riga(4)) = "" Then Sconta = True
                If Trim(Riga(5)) = "" Then Sconta = True

                If IsDate(Riga(5)) = False Then Sconta = True

                If Trim(Riga(6)) = "" Then Sconta = True
                If Trim(Riga(7)) = "" Then Sconta = True

            End If

            ' Without a comune, the province and comune code are cleared so they are never
            ' exported on their own.
            If Trim(Riga(11)) = "" Then

                Riga(12) = ""
                Riga(13) = ""

                If Mid(Trim(TipoTributo), 1, 2) = "N" Then Sconta = True

            End If

            If Trim(Riga(14)) = "" Then

                Riga(15) = ""
                Riga(16) = ""

                If Mid(Trim(TipoTributo), 1, 2) = "N" Then Sconta = True

            End If

            ' A group whose totals sum to zero is still added, but flagged.
            If TotaleCorrisposto = 0 Then
                Sconta = True
            End If


            If Imponibile = 0 Then
                Sconta = True
            End If



            Dim ImportoRitenutaAppoggio As String

            ' Mid with start 1 keeps at most the stated number of characters after trimming, for
            ' example an 18-character fiscal code becomes its first 16.
            Dato(0) = "1"                       '1
            Dato(1) = Mid(Trim(Riga(1)), 1, 16) '2
            Dato(2) = Mid(Trim(Riga(2)), 1, 24) '3 
            Dato(3) = Mid(Trim(Riga(3)), 1, 20) '4
            Dato(4) = Mid(Trim(Riga(4)), 1, 1) '5
            Dato(5) = Mid(Trim(Riga(5)), 1, 10)
            Dato(6) = Mid(Trim(Riga(6)), 1, 35)
            Dato(7) = Mid(Trim(Riga(7)), 1, 2)
            Dato(8) = Mid(Trim(Riga(8)), 1, 3)
            Dato(9) = Mid(Trim(Riga(9)), 1, 1)
            Dato(10) = Mid(Trim(Riga(10)), 1, 1)
            Dato(11) = Mid(Trim(Riga(11)), 1, 35)
            Dato(12) = Mid(Trim(Riga(12)), 1, 2)
            Dato(13) = Mid(Trim(Riga(13)), 1, 4)
            Dato(14) = Mid(Trim(Riga(14)), 1, 35)
            Dato(15) = Mid(Trim(Riga(15)), 1, 2)
            Dato(16) = Mid(Trim(Riga(16)), 1, 4)
            Dato(17) = Mid(Trim(Riga(17)), 1, 16)
            Dato(18) = Mid(Trim(Riga(18)), 1, 16)
            Dato(19) = Mid(Trim(Riga(19)), 1, 40)
            Dato(20) = Mid(Trim(Riga(20)), 1, 40)
            Dato(21) = Mid(Trim(Riga(21)), 1, 16)
            Dato(22) = False
            Dato(23) = True
            Dato(24) = Sconta
            Dato(25) = ""
            Dato(26) = 0
            Dato(27) = 1
            Dato(28) = "0"
            Dato(29) = "0"
            Dato(30) = "000000"

            ' AU001001 takes the first two characters of the last TipoTributo read, which is the
            ' same for every movement in the group.
            AU001001 = Mid(Trim(TipoTributo), 1, 2)
            AU001002 = ""
            AU001003 = False
            AU001004 = TotaleCorrisposto
            AU001005 = QuotaProvvigioni
            ' AU001006 is set to 3 only when there are expenses, which the check on AU001007 and
            ' AU001006 below relies on.
            If SpeseAnticipate <> 0 Then
                AU001006 = 3
            Else
                AU001006 = 0
            End If
            AU001007 = SpeseAnticipate
            AU001008 = Imponibile
            AU001009 = ImportoRitenuta
            AU001010 = 0
            AU001011 = RitenutaSospesa
            AU001012 = 0
            AU001013 = 0
            AU001014 = 0
            AU001015 = 0
            AU001016 = 0
            AU001017 = 0
            AU001018 = 0
            AU001019 = 0
            AU001020 = 0
            AU001021 = 0
            AU001022 = 0
            AU001023 = 0

            ' The checks are repeated on the truncated Dato values, since truncation can change a
            ' field, for instance make a birth date no longer parse.
            If Trim(Dato(1)) = "" Then Sconta = True

            If CheckCodFiscale(Dato(1)) = False Then Sconta = True

            If Trim(Dato(2)) = "" Then Sconta = True

            If IsNumeric(Dato(1)) = False Then

                If Trim(Dato(3)) = "" Then Sconta = True
                If Trim(Dato(4)) = "" Then Sconta = True
                If Trim(Dato(5)) = "" Then Sconta = True

                If IsDate(Dato(5)) = False Then Sconta = True

                If Trim(Dato(6)) = "" Then Sconta = True
                If Trim(Dato(7)) = "" Then Sconta = True

            End If

            If Trim(Dato(11)) = "" Then Sconta = True

            If Trim(Dato(14)) = "" Then Sconta = True

            If AU001001 = "" Then Sconta = True

            If Trim(AU001002) = "" Then
                If (AU001001 = "G" Or AU001001 = "H" Or AU001001 = "I" Or AU001003 = True) Then Sconta = True
            End If

            If AU001001 <> "X" Then
                If AU001001 <> "Y" Then
                    If AU001003 = False Then
                        If AU001004 = 0 Then Sconta = True
                    End If
                End If
            End If

            If AU001004 = 0 Then Sconta = True

            ' Imponibile must equal paid total minus the two deductions, for example 1000 minus
            ' 200 minus 50 gives 750; any other Imponibile flags the row.
            Diff = AU001004 - AU001005 - AU001007

            If AU001008 <> Diff Then Sconta = True

            ' Deductions larger than the paid total flag the row even when Imponibile matches the
            ' resulting negative difference.
            If (AU001005 + AU001007) > AU001004 Then Sconta = True

            If AU001007 <> 0 Then If AU001006 = 0 Then Sconta = True
            ' The withholding may not exceed Imponibile, so 160 on 750 passes while 800 on 750 is
            ' flagged.
            If (AU001009 + AU001010) > AU001008 Then Sconta = True

            'Controlli sul quadro D
            If AU001001 <> "N" Then If AU001012 <> 0 Then Sconta = True
            'Data inizio procedura maggiore di data fine procedura
            If AU001014 > (AU001012 + AU001013) Then Sconta = True
            'Ammontare da esporre in detrazione maggiore di ammontare lordo + previdenziali
            If AU001017 > (AU001015 + AU001016) Then Sconta = True
            'Previdenziali da esporre maggiore dei previdenziali operati sul quadro D
            If AU001019 > AU001018 Then Sconta = True

            ' Stores the flag again because the checks after the first assignment may have raised
            ' it.
            Dato(24) = Sconta

            ' AggiungiRiga is called with Dato and the AU001 values already set, so their
            ' assignment must precede it.
            AggiungiRiga(False, 1, 0, True)

            Rs.MoveNext()

        End While

        ' BaseAbaco is closed only after every group has been read, since the inner queries reuse
        ' the connection.
        Rs.Close()
        BaseAbaco.Close()




        ' Called only once, after all rows are added, rather than once per row.
        AttivaFiltro()
        AccendiLBLAnomalie()
        Cursor.Current = Cursors.Default
        Exit Sub
' The cursor is reset and the form re-enabled before GestioneErrore is consulted, so the UI is
' usable while its message is shown.
errori:
        Cursor.Current = Cursors.Default
        Me.Enabled = True

        ' When GestioneErrore returns N, execution resumes at the statement after the one that
        ' failed, possibly inside the loop; any other answer ends the sub.
        If GestioneErrore(Err.Number, Err.Description, Me.Text & " - ImportQuadroH_Da_Abaco", False) = "N" Then
            Resume Next
        End If
    End Sub

End Class

' Builds the fixed-width records and checks that go with a telematic submission. RecordAdiTesta
' and RecordZdiCoda each build one 1898-character record by joining fields in a fixed order, and
' FormattaStringaCPosizionali pads or zero-fills each field. FormattaStringaCNonPosizionali
' formats values into 16-character slots. Controlladati and ContaRecord both walk the
' rptcListaModelli grid by setting its Row and reading SelectedItems(0), and they treat a ticked
' cell 0 as a chosen model. ContaRecord sets the shared TotInvii and ProgrInvio from record counts
' compared with LimiteRecordXFile. The print button and the sent-models check box hand work to the
' preview form and to RichiamaModelli.
Partial Public Class frmInvioTelematico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the closing Z record as "Z", 14 blanks, five 9-digit counts in the order B, C, D, G,
    ''' H, three blank 9-character fields, 1810 blanks and a final "A". That totals 1 + 14 + 45 + 27
    ''' + 1810 + 1 = 1898 characters, the same length as RecordAdiTesta. Fields are positional, so
    ''' changing any width shifts every later field.
    ''' </summary>
    Private Function RecordZdiCoda(ByVal zNRModuloB As Long, ByVal zNRModuloC As Long, ByVal zNRModuloD As Long, ByVal zNRModuloG As Long, ByVal zNRModuloH As Long) As String

        Dim zCampo As String
        Dim zRecordZdiCoda As String


        ' The record starts empty and grows only by appending, so field order in the code is field
        ' order in the output.
        zRecordZdiCoda = ""

        'RECORD Z TOTALE FLUSSO **************************************************************************
        zCampo = "Z"
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = Space(14)
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        ' Each Long count is passed as a string to the NU branch, which zero-fills it to 9 digits:
        ' a count of 3 becomes "000000003".
        zCampo = FormattaStringaCPosizionali(zNRModuloB, 9, "NU")
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = FormattaStringaCPosizionali(zNRModuloC, 9, "NU")
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = FormattaStringaCPosizionali(zNRModuloD, 9, "NU")
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = FormattaStringaCPosizionali(zNRModuloG, 9, "NU")
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = FormattaStringaCPosizionali(zNRModuloH, 9, "NU")
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = Space(9)
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = Space(9)
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = Space(9)
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        ' After this padding the record is 1897 characters long, so the trailing "A" lands in
        ' position 1898.
        zCampo = Space(1810)
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        zCampo = "A"
        zRecordZdiCoda = zRecordZdiCoda & zCampo

        RecordZdiCoda = zRecordZdiCoda

    End Function

    ''' <summary>
    ''' Builds the opening A record. Its widths are 1 + 14 + 5 + 2 + 16 + 483 + 4 + 4 + 100 + 1068 +
    ''' 200 + 1 = 1898 characters, matching the Z record. The function and its locals are declared
    ''' without a type, so the string comes back as an Object.
    ''' </summary>
    Private Function RecordAdiTesta(ByVal CFrA As String)

        Dim zCampo
        Dim zRecordAdiTesta

        zRecordAdiTesta = "A"                                                        'TIPO RECORD - A

        zCampo = Space(14)                                                           'ID TELEMATICO
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = "CUR15"                                                             'Tipo Comunicazione
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        ' The sender-type code is read from the form's option button at call time, so the record
        ' reflects the UI state when it is built.
        If optIntermediario1.Checked = True Then                              'Tipo Invio
            zCampo = "10"
        Else
            zCampo = "01"
        End If
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        ' A fiscal code longer than 16 characters is cut to 16, and a shorter one is padded with
        ' spaces on the right.
        zCampo = FormattaStringaCPosizionali(CFrA, 16, "AN")                      'CODICE FISCALE DEL SOGGETTO CHE EFFETTUA LA TRASMISSIONE
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = Space(483)                                                            'FILLER
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = Space(4)                                                            'Codice di Controllo
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = Space(4)                                                           'Numero Progressivo
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = Space(100)                                                          'Filler
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = Space(1068)                                                          'Filler
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = Space(200)                                                          'Riservato
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        zCampo = "A"                                                                 'Estremi correttivi
        zRecordAdiTesta = zRecordAdiTesta & zCampo

        RecordAdiTesta = zRecordAdiTesta

    End Function

    ''' <summary>
    ''' Removes only "/" and "." and keeps the input's own order, so "31/12/2015" gives "31122015".
    ''' Blank or non-date input gives "00000000". The result is not padded, so "1/2/2015" gives the
    ''' six characters "122015".
    ''' </summary>
    Private Function FormattaData(ByVal DData As String) As String

        Dim zData As String

        ' The blank test runs first so that whitespace-only input goes straight to the zero date
        ' without reaching IsDate.
        If Trim(DData) <> "" Then
            If IsDate(DData) Then
                zData = Replace(DData, "/", "")
                zData = Replace(zData, ".", "")
            Else
                zData = "00000000"
            End If
        Else
            zData = "00000000"
        End If
        FormattaData = zData
    End Function

    ''' <summary>
    ''' Unlike FormattaData, rebuilds the date as year, two-digit month, two-digit day. Under a
    ''' day-first culture "1/2/2015" gives "20150201". IsDate and CDate follow the current culture.
    ''' </summary>
    Private Function FormattaDataFile(ByVal DData As String) As String

        If Trim(DData) <> "" Then
            If IsDate(DData) Then
                FormattaDataFile =
                CStr(Year(CDate(DData))) & Format(Month(CDate(DData)), "00") & Format(Microsoft.VisualBasic.DateAndTime.Day(CDate(DData)), "00")
            Else
                FormattaDataFile = "00000000"
            End If
        Else
            FormattaDataFile = "00000000"
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the grid has rows and at least one row has cell 0 ticked. Each
    ''' failing check shows its own warning and returns False.
    ''' </summary>
    Private Function Controlladati() As Boolean

        Dim zRow As Janus.Windows.GridEX.GridEXRow
        Dim zControlladati As Boolean
        Dim i As Integer, b As Boolean

        zControlladati = True

        ' An empty grid is rejected before the loop, which would otherwise read SelectedItems(0)
        ' with no row to select.
        If rptcListaModelli.RecordCount = 0 Then                            ' Numero record Modelli aperti
            MsgBox("Non esistono modelli in elenco.", MsgBoxStyle.Exclamation, "Controllo")
            Controlladati = False
            Exit Function
        End If

        b = False

        ' Setting Row moves the current row, and SelectedItems(0) is then read as that row. The
        ' loop checks every row without stopping early and leaves the grid on the last row.
        For i = 0 To rptcListaModelli.RowCount - 1
            rptcListaModelli.Row = i
            zRow = rptcListaModelli.SelectedItems(0).GetRow
            If zRow.Cells(0).Value = True Then
                b = True
            End If
        Next

        If b = False Then
            MsgBox("Non è stato selezionato nessun modello in elenco.", MsgBoxStyle.Exclamation, "Controllo")
            Controlladati = False
            Exit Function
        End If

        ' zControlladati is never set to False, so reaching this point means both checks passed.
        Return zControlladati

    End Function

    ''' <summary>
    ''' The form is closed and then disposed, so this instance cannot be shown again.
    ''' </summary>
    Private Sub cmdCambioAzienda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCambioAzienda.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The form caption becomes both the document name and the page header, and today's short date
    ''' becomes the footer. The preview form then gets the document, this form as owner, and the
    ''' caption as title.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        printDocument.DocumentName = Me.Text
        printDocument.PageHeaderCenter = Me.Text
        printDocument.PageFooterCenter = FormatDateTime(Now, DateFormat.ShortDate)

        Dim obj As New frmPrintPreview

        obj.Show(printDocument, Me, Me.Text)

    End Sub

#Region " Formattazione Stringhe per Campi Record Posizionali"

    ''' <summary>
    ''' Formats one value for a fixed-position record according to the type code. The result starts
    ''' as "", so an unknown code returns an empty string after its message. Some codes (PI, CN, DA,
    ''' CB) ignore Lung and use their own width.
    ''' </summary>
    Private Function FormattaStringaCPosizionali(ByVal Stringa As String, ByVal Lung As Integer, ByVal Tipo As String) As String

        Dim Contatore As Integer, Spazi As Integer, i As Integer
        Dim Riepilogo As String

        Dim Formato As String
        Dim zData As String

        Spazi = 0
        FormattaStringaCPosizionali = ""

        Select Case Tipo

            '******************************************************************************************
            Case "AN"                                                              'Alfanumerico, campo allineato a sinistra e riempito con spazi a destra

                ' Left-aligned text field: "ABC" with Lung 5 becomes "ABC  ", and longer text
                ' keeps its first Lung characters.
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)

                Spazi = Lung - Len(Stringa)
                FormattaStringaCPosizionali = Stringa & Space(Spazi)

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCPosizionali) <> Lung And Len(FormattaStringaCPosizionali) = 0 Then FormattaStringaCPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "CF"                                                              'Alfanumerico, campo allineato a sinistra e riempito con spazi a destra

                ' The cut here is always at 16 characters, whatever Lung is, and the padding then
                ' fills up to Lung.
                If Len(Stringa) > 16 Then Stringa = Microsoft.VisualBasic.Left(Stringa, 16)

                Spazi = Lung - Len(Stringa)
                FormattaStringaCPosizionali = Stringa & Space(Spazi)

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCPosizionali) <> Lung And Len(FormattaStringaCPosizionali) = 0 Then FormattaStringaCPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "PI", "CN"                                                        'Numerico intero
                ' Blank input counts as 0. The mask is always 11 zeros, so "123" becomes
                ' "00000000123" whatever Lung is. Text that is not a number makes CLng raise an
                ' error.
                If Trim(Stringa) = "" Then
                    Stringa = "0"
                End If
                Riepilogo = ""
                For i = 1 To 11
                    Riepilogo = Riepilogo & "0"
                Next
                FormattaStringaCPosizionali = Format(CLng(Stringa), Riepilogo)
                '******************************************************************************************

                '******************************************************************************************
            Case "DT"                                                              'Data, campo allineato a destra riempito con spazi a sinistra

                ' Non-date input is replaced by eight zeros before the separators are removed.
                If Not IsDate(Stringa) Then
                    Stringa = "00000000"
                End If



                Stringa = Replace(Stringa, "/", "")
                Stringa = Replace(Stringa, ".", "")

                ' The value is capped at 8 characters and right-aligned: "31/12/2015" with Lung 10
                ' becomes "  31122015".
                If Len(Stringa) > 8 Then Stringa = Microsoft.VisualBasic.Left(Stringa, 8)
                Spazi = Lung - Len(Stringa)
                FormattaStringaCPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCPosizionali) <> Lung And Len(FormattaStringaCPosizionali) = 0 Then FormattaStringaCPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "DA"                                                              'Numerico Intero
                ' Blank input counts as 0, and the mask is four zeros, so "7" becomes "0007"
                ' whatever Lung is.
                If Trim(Stringa) = "" Then
                    Stringa = "0"
                End If

                Riepilogo = ""
                For i = 1 To 4
                    Riepilogo = Riepilogo & "0"
                Next
                FormattaStringaCPosizionali = Format(CLng(Stringa), Riepilogo)
                '******************************************************************************************

                '******************************************************************************************
            Case "NU"                                                              'Numerico Intero
                If Trim(Stringa) = "" Then
                    Stringa = "0"
                End If
                ' A value longer than Lung keeps its rightmost characters: "1234567890" with Lung
                ' 9 becomes "234567890" before formatting.
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Right(Stringa, Lung)
                Formato = ""
                For Contatore = 1 To Lung
                    Formato = Formato & "0"
                Next
                ' The mask has Lung zeros, so 42 with Lung 9 becomes "000000042".
                FormattaStringaCPosizionali = Format(CLng(Stringa), Formato)
                '******************************************************************************************

                '******************************************************************************************
            Case "PN", "PE", "PR"                                                  'Valore allineato a destra e riempito con spazi a sinistra
                ' Right-aligned text field: "AB" with Lung 4 becomes "  AB", and longer text keeps
                ' its first Lung characters.
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Spazi = Lung - Len(Stringa)

                FormattaStringaCPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCPosizionali) <> Lung And Len(FormattaStringaCPosizionali) = 0 Then FormattaStringaCPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "CB"                                                              'Casella: "1" se barrata, altrimenti "0"
                ' Only an exact uppercase "X" counts as ticked and gives "1". Any other value,
                ' including "x" or blank, gives "0", always as a single character.
                If Stringa = "X" Then
                    Stringa = "1"
                Else
                    Stringa = "0"
                End If
                If Stringa <> "0" Then
                    If Stringa <> "1" Then Stringa = "0"
                End If
                FormattaStringaCPosizionali = Stringa

                '******************************************************************************************
            Case Else
                ' After the message the function returns "", which shortens any record built from
                ' it.
                MsgBox("Casistica " & Tipo & " non prevista")

        End Select

    End Function

    ''' <summary>
    ''' Every branch produces a 16-character slot, because Lung is fixed at 16. The result is preset
    ''' to 16 spaces, so an unknown code still returns a full blank slot after its message.
    ''' </summary>
    Private Function FormattaStringaCNonPosizionali(ByVal Stringa As String, ByVal Tipo As String, Optional ByVal x_Nx As Integer = 1) As String

        Dim Contatore As Integer, Spazi As Integer, Lung As Integer, i As Integer
        Dim Riepilogo As String

        Dim Formato As String
        Dim zData As String

        Spazi = 0
        Lung = 16
        FormattaStringaCNonPosizionali = Space(Lung)

        Select Case Tipo

            '******************************************************************************************
            Case "AN", "CF", "PI", "CN"                                                        'Alfanumerico, campo allineato a sinistra e riempito con spazi a destra

                ' These codes are all treated as left-aligned text with no numeric handling: "ABC"
                ' becomes "ABC" followed by 13 spaces.
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)

                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Stringa & Space(Spazi)

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "CB"                                                              'Casella, campo allineato a destra e riempito con spazi a sinistra
                ' The box value "1" or "0" is right-aligned, so a ticked box becomes 15 spaces
                ' followed by "1".
                If Stringa = "X" Then
                    Stringa = "1"
                Else
                    Stringa = "0"
                End If

                If Stringa <> "0" Then
                    If Stringa <> "1" Then Stringa = "0"
                End If

                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "PN", "PR", "PE"                                                 'Campo allineato a sinistra e riempito con spazi a destra
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Spazi = Lung - Len(Stringa)

                FormattaStringaCNonPosizionali = Stringa & Space(Spazi)

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************

            Case "NU", "NP", "DA", "PC", "QU"                                                      'Numerico Intero positivo
                ' These numeric codes are right-aligned without zero-filling or numeric checks:
                ' "42" becomes 14 spaces followed by "42".
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case "VP", "VN"                                                         'Valore con 2 decimali, che viene allineato a destra e riempito con spazi a sinistra
                ' The text is cut to 16 before CDbl, then formatted with two decimals using the
                ' current culture's separator: "1234.5" becomes "1234.50", right-aligned. Text
                ' that is not a number makes CDbl raise an error.
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Stringa = Format(CDbl(Stringa), "0.00")
                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

            Case "Nx"                                                              'Numerico Intero
                ' Blank or non-numeric input becomes 0, so this branch never fails on conversion
                ' of text.
                If Trim(Stringa) = "" Then
                    Stringa = "0"
                End If
                If Not IsNumeric(Stringa) Then
                    Stringa = "0"
                End If
                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Right(Stringa, Lung)
                Formato = ""
                ' x_Nx sets the minimum number of digits: "5" with x_Nx 3 becomes "005",
                ' right-aligned in 16. With the default of 1 there is no extra zero-fill.
                For Contatore = 1 To x_Nx
                    Formato = Formato & "0"
                Next
                Stringa = Format(CLng(Stringa), Formato)

                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)

                '******************************************************************************************

                '******************************************************************************************
            Case "DT", "DN"                                                              'Data, campo allineato a destra riempito con spazi a sinistra

                ' Non-date input becomes eight zeros. Separators are then removed and the result
                ' is right-aligned in 16.
                If Not IsDate(Stringa) Then Stringa = "00000000"

                Stringa = Replace(Stringa, "/", "")
                Stringa = Replace(Stringa, ".", "")

                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

            Case "D4"
                ' Same handling as DT, but non-date input falls back to "0000".
                If Not IsDate(Stringa) Then Stringa = "0000"

                Stringa = Replace(Stringa, "/", "")
                Stringa = Replace(Stringa, ".", "")

                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)

            Case "D6"                                                              'Data, campo allineato a destra riempito con spazi a sinistra
                ' Same handling as DT, but non-date input falls back to "000000".
                If Not IsDate(Stringa) Then Stringa = "000000"

                Stringa = Replace(Stringa, "/", "")
                Stringa = Replace(Stringa, ".", "")

                If Len(Stringa) > Lung Then Stringa = Microsoft.VisualBasic.Left(Stringa, Lung)
                Spazi = Lung - Len(Stringa)
                FormattaStringaCNonPosizionali = Space(Spazi) & Stringa

                'Se il valore restituito è vuoto lo riempio con degli spazi
                If Len(FormattaStringaCNonPosizionali) <> Lung And Len(FormattaStringaCNonPosizionali) = 0 Then FormattaStringaCNonPosizionali = Space(Lung)
                '******************************************************************************************

                '******************************************************************************************
            Case Else
                ' After the message the preset 16 blanks are returned.
                MsgBox("Casistica " & Tipo & " non prevista")

        End Select

    End Function

#End Region

    ''' <summary>
    ''' Counts the detail rows of the single ticked model and, when they exceed LimiteRecordXFile,
    ''' sets TotInvii to the number of files and ProgrInvio to 1. Otherwise both are set to 0.
    ''' </summary>
    Private Sub ContaRecord()

        ' Any runtime error, including a failed query, jumps to the handler at the end.
        On Error GoTo errore

        Dim DbTemp As New ADODB.Recordset
        Dim strsql As String
        Dim i As Integer
        Dim ContaModelli As Long
        Dim Numrec As Long
        Dim zRow As Janus.Windows.GridEX.GridEXRow

        'Numero record Modelli aperti
        ContaModelli = 0
        Numrec = 0

        ' This walks the grid the same way as Controlladati, and only counts ticked rows.
        For i = 0 To rptcListaModelli.RowCount - 1
            rptcListaModelli.Row = i
            zRow = rptcListaModelli.SelectedItems(0).GetRow
            If zRow.Cells(0).Value = True Then
                ContaModelli = ContaModelli + 1
            End If
        Next

        ' Rows are summed only when exactly one model is ticked. With two or more ticked, Numrec
        ' stays 0, so TotInvii and ProgrInvio end up 0.
        If ContaModelli = 1 Then
            For i = 0 To rptcListaModelli.RowCount - 1
                rptcListaModelli.Row = i
                zRow = rptcListaModelli.SelectedItems(0).GetRow
                If zRow.Cells(0).Value = True Then
                    'soloD
                    DbTemp.Open("SELECT COUNT (PROGRESSIVO) FROM D WHERE ID=" & CLng(zRow.Cells(1).Value) & "", Base, 3, 3)
                    ' The count is added only when it is positive. The recordset is closed after
                    ' each query so that DbTemp can be reopened for the next table.
                    If DbTemp.Fields(0).Value > 0 Then
                        Numrec = Numrec + CLng(DbTemp.Fields(0).Value)
                    End If
                    DbTemp.Close()

                    'soloC
                    DbTemp.Open("SELECT COUNT (ID) FROM CT WHERE ID=" & CLng(zRow.Cells(1).Value) & "", Base, 3, 3)
                    If DbTemp.Fields(0).Value > 0 Then
                        Numrec = Numrec + CLng(DbTemp.Fields(0).Value)
                    End If
                    DbTemp.Close()

                    'soloH
                    DbTemp.Open("SELECT COUNT (PROGRESSIVO) FROM H WHERE ID=" & CLng(zRow.Cells(1).Value) & "", Base, 3, 3)
                    If DbTemp.Fields(0).Value > 0 Then
                        Numrec = Numrec + CLng(DbTemp.Fields(0).Value)
                    End If
                    DbTemp.Close()

                    'soloG1
                    DbTemp.Open("SELECT COUNT (PROGRESSIVO) FROM G1 WHERE ID=" & CLng(zRow.Cells(1).Value) & "", Base, 3, 3)
                    If DbTemp.Fields(0).Value > 0 Then
                        Numrec = Numrec + CLng(DbTemp.Fields(0).Value)
                    End If
                    DbTemp.Close()
                End If
            Next
        End If


        If Numrec > LimiteRecordXFile Then
            ' CLng rounds to the nearest whole number: 62 / 20 = 3.1 gives 3, and 70 / 20 = 3.5
            ' gives 4.
            TotInvii = CLng(Numrec / LimiteRecordXFile)         '62 / 20 = 3,1 
            ' Two extra records are added for each estimated file before the final division: 62 +
            ' 3 * 2 = 68.
            Numrec = (TotInvii * 2) + Numrec
            ' Math.Ceiling rounds a fractional quotient up: 68 / 20 = 3.4 gives 4 files, while an
            ' exact quotient such as 60 / 20 = 3 stays 3.
            TotInvii = CLng(Math.Ceiling(Numrec / LimiteRecordXFile))   '94 / 20 = 4,7 
            ProgrInvio = 1
        Else
            ' Zero in both values means the rows fit in one file.
            TotInvii = 0
            ProgrInvio = 0
        End If

        Exit Sub
errore:

        ' If the handler returns anything other than "N", execution resumes after the failing
        ' line. Otherwise End stops the whole program.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - ContaRecord", False) <> "N" Then
            Resume Next
        End If
        End

    End Sub

#Region "Modelli Inviati"

    ''' <summary>
    ''' The model list is reloaded only when a fiscal code is chosen in cmbCF, so toggling the box
    ''' with nothing chosen does nothing.
    ''' </summary>
    Private Sub chkModelliInviati_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkModelliInviati.CheckedChanged
        If Trim(cmbCF.SelectedValue) <> "" Then
            RichiamaModelli()
        End If
    End Sub

#End Region

End Class

' Lets the user choose a sender tax code and lists that sender's frontispiece records in the
' rptcListaModelli grid. On load it reads the per-file record limit from the saved settings, or
' creates it if missing. If any AB_FRONTESPIZIO row exists, it sets the sender mode, fills cmbCF
' through CompilaComboCF, and fills the grid through RichiamaModelli. The two option buttons
' rebuild the combo, and the button reloads the grid. Every routine sends errors to GestioneERRORE
' and resumes at the next statement unless it returns "N", in which case the program ends.
Imports ADODB

Partial Public Class frmInvioTelematico
    Inherits System.Windows.Forms.Form

    Private Sub frmInvioTelematico_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form brings frmInputAzienda back into view.
        frmInputAzienda.Show()
    End Sub

    Private Sub frmInvioTelematico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Errore
        Dim rs As New ADODB.Recordset, rsF As New ADODB.Recordset

        'LIMITE RECORD PER FILE
        If GetSetting("CU2015", "Costanti", "LimiteRecordXFile", "") = "" Then
            ' With no saved value, the 40000 default is used and stored so later loads read it
            ' back.
            LimiteRecordXFile = 40000
            SaveSetting("CU2015", "Costanti", "LimiteRecordXFile", "40000")
        Else
            ' A stored value that cannot convert to Long raises an error that goes to the Errore
            ' handler.
            LimiteRecordXFile = CType(GetSetting("CU2015", "Costanti", "LimiteRecordXFile", ""), Long)
        End If

        ' Only checks whether any frontispiece exists; with none, the combo and grid stay empty.
        rsF.Open("SELECT ID FROM AB_FRONTESPIZIO", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        If Not rsF.EOF Then

            rs.Open("SELECT INTCF FROM AB_AZIENDE WHERE INTCF<>'' GROUP BY INTCF ORDER BY INTCF", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            ' If no company has an intermediary code, direct-sender mode is selected before
            ' CompilaComboCF reads the option state.
            If rs.EOF Then
                optIntermediario2.Checked = True
            End If
            rs.Close()

            CompilaComboCF()

            ' When CompilaComboCF has auto-selected a single sender, it has already loaded the
            ' grid, so this call clears and reloads it once more.
            If Trim(cmbCF.SelectedValue) <> "" Then RichiamaModelli()
        End If
        rsF.Close()
        Exit Sub
Errore:
        Dim stRr As String
        stRr = GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "frmInvioTelematico_Load", False)
        ' Any answer other than "N" resumes after the failing line; "N" falls through to End,
        ' which terminates the application.
        If stRr <> "N" Then
            Resume Next
        End If
        End
    End Sub

    Private Sub CompilaComboCF()
        On Error GoTo Errore
        Dim rs As New ADODB.Recordset

        cmbCF.Items.Clear()
        ' The blank first entry with an empty value represents "no sender selected".
        cmbCF.Items.Add("", "")
        If optIntermediario1.Checked = True Then
            ' In intermediary mode, each distinct INTCF is listed with the fixed intermediary
            ' label as its name.
            rs.Open("SELECT INTCF FROM AB_AZIENDE WHERE INTCF<>'' GROUP BY INTCF ORDER BY INTCF", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            Do While Not rs.EOF
                cmbCF.Items.Add(rs.Fields("INTCF").Value & " - " & DenominazioneDaCF(rs.Fields("INTCF").Value, True), rs.Fields("INTCF").Value)
                rs.MoveNext()
            Loop
            rs.Close()
        Else
            ' In direct mode, only companies without an intermediary are listed, one entry per
            ' distinct CF.
            rs.Open("SELECT CF FROM AB_AZIENDE WHERE INTCF='' GROUP BY CF ORDER BY CF", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            Do While Not rs.EOF
                cmbCF.Items.Add(rs.Fields("CF").Value & " - " & DenominazioneDaCF(rs.Fields("CF").Value, False), rs.Fields("CF").Value)
                rs.MoveNext()
            Loop
            rs.Close()
        End If

        ' The sender list has changed, so rows from the previous sender are removed.
        rptcListaModelli.ClearItems()

        ' A count of 2 means the blank entry plus exactly one sender, so that sender is selected
        ' and its records are loaded at once.
        If cmbCF.Items.Count = 2 Then
            cmbCF.SelectedIndex = 1
            If Trim(cmbCF.SelectedValue) <> "" Then RichiamaModelli()
        Else
            ' With several senders or none, the blank entry is chosen and the grid stays empty
            ' until the user picks one.
            cmbCF.SelectedValue = ""
        End If

        Exit Sub
Errore:
        Dim stRr As String
        stRr = GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "CompilaComboCF", False)
        If stRr <> "N" Then
            Resume Next
        End If
        End
    End Sub

    Private Function DenominazioneDaCF(ByVal CF As String, ByVal INTERMEDIARIO As Boolean) As Object
        On Error GoTo Errore
        ' Empty string is the result when the CF has no matching company.
        DenominazioneDaCF = ""

        If INTERMEDIARIO = True Then
            DenominazioneDaCF = "** Intermediario **"
        Else
            Dim rs As New ADODB.Recordset
            ' Doubling single quotes keeps the SQL literal valid, so O'NEIL becomes O''NEIL.
            rs.Open("SELECT * FROM AB_AZIENDE WHERE CF='" & Replace(CF, "'", "''") & "'", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            If Not rs.EOF Then
                ' For a person the name is surname, a space, then first name; if the surname is
                ' null, the result starts with a space. Otherwise the RS field is used.
                If rs.Fields("Persona").Value Then
                    If Not IsDBNull(rs.Fields("COGNOME").Value) Then DenominazioneDaCF = rs.Fields("COGNOME").Value
                    If Not IsDBNull(rs.Fields("NOME").Value) Then DenominazioneDaCF = DenominazioneDaCF & " " & rs.Fields("NOME").Value
                Else
                    If Not IsDBNull(rs.Fields("RS").Value) Then DenominazioneDaCF = rs.Fields("RS").Value
                End If
            End If
            rs.Close()
        End If

        Exit Function
Errore:
        Dim stRr As String
        stRr = GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "DenominazioneDaCF", False)
        If stRr <> "N" Then
            Resume Next
        End If
        End
    End Function

    Private Sub RichiamaModelli()
        On Error GoTo Errore
        Dim xRiga As Janus.Windows.GridEX.GridEXRow
        Dim Rec As New ADODB.Recordset

        rptcListaModelli.ClearItems()

        ' Without a selected sender, the grid is left empty and focus returns to the combo.
        If Trim(Me.cmbCF.SelectedValue) = "" Then
            MsgBox("Selezionare il codice fiscale del soggetto che invia.", MsgBoxStyle.Exclamation, "Controllo")
            Me.cmbCF.Focus()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim xSQL As String = ""
        ' Records already marked INVIATO are hidden unless chkModelliInviati is ticked.
        If chkModelliInviati.Checked = False Then
            xSQL = " AND AB_FRONTESPIZIO.INVIATO=0"
        End If
        If optIntermediario1.Checked = True Then
            ' Intermediary mode matches companies by INTCF, while direct mode matches them by
            ' their own CF.
            Rec.Open("SELECT AB_AZIENDE.*, AB_FRONTESPIZIO.*" & " FROM AB_AZIENDE INNER JOIN AB_FRONTESPIZIO" & " ON AB_AZIENDE.CodiceAz = AB_FRONTESPIZIO.CodiceAz" & " WHERE AB_AZIENDE.INTCF='" & Replace(CStr(Me.cmbCF.SelectedValue), "'", "''") & "'" & xSQL & " ORDER BY AB_FRONTESPIZIO.CodiceAz", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        Else
            Rec.Open("SELECT AB_AZIENDE.*, AB_FRONTESPIZIO.*" & " FROM AB_AZIENDE INNER JOIN AB_FRONTESPIZIO" & " ON AB_AZIENDE.CodiceAz = AB_FRONTESPIZIO.CodiceAz" & " WHERE AB_AZIENDE.CF='" & Replace(CStr(Me.cmbCF.SelectedValue), "'", "''") & "'" & xSQL & " ORDER BY AB_FRONTESPIZIO.CodiceAz", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        End If

        Do Until Rec.EOF = True
            xRiga = rptcListaModelli.AddItem()
            xRiga.BeginEdit()

            xRiga.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked

            ' Grid columns hold 1 ID, 2 CF, 3 name, 4 send-type description, 5 TIPOINVIO code, 6
            ' representative code, 7 date.
            If Not IsDBNull(Rec.Fields("ID").Value) Then xRiga.Cells(1).Value = CStr(Rec.Fields("ID").Value) Else xRiga.Cells(1).Value = "0"
            If Not IsDBNull(Rec.Fields("CF").Value) Then xRiga.Cells(2).Value = Rec.Fields("CF").Value Else xRiga.Cells(2).Value = ""
            If Rec.Fields("Persona").Value Then
                If Not IsDBNull(Rec.Fields("COGNOME").Value) Then xRiga.Cells(3).Value = Rec.Fields("COGNOME").Value Else xRiga.Cells(3).Value = ""
                If Not IsDBNull(Rec.Fields("NOME").Value) Then xRiga.Cells(3).Value = Trim(xRiga.Cells(3).Value & " " & Rec.Fields("NOME").Value)
            Else
                If Not IsDBNull(Rec.Fields("RS").Value) Then xRiga.Cells(3).Value = Rec.Fields("RS").Value Else xRiga.Cells(3).Value = ""
            End If
            If Not IsDBNull(Rec.Fields("TIPOINVIO").Value) Then xRiga.Cells(5).Value = Rec.Fields("TIPOINVIO").Value Else xRiga.Cells(5).Value = "0"
            Dim GRTIPO As String = ""
            ' Only the code "0" is ordinary; any other value, such as "1", is shown as
            ' substitutive or cancellation.
            If xRiga.Cells(5).Value = "0" Then
                GRTIPO = "Invio ordinario"
            Else
                GRTIPO = "Invio sostitutivo/annullamento"
            End If
            xRiga.Cells(4).Value = GRTIPO
            If Not IsDBNull(Rec.Fields("RCF").Value) Then xRiga.Cells(6).Value = Rec.Fields("RCF").Value Else xRiga.Cells(6).Value = ""
            ' RCFRS is used when RCF is empty.
            If xRiga.Cells(6).Value = "" Then
                If Not IsDBNull(Rec.Fields("RCFRS").Value) Then xRiga.Cells(6).Value = Rec.Fields("RCFRS").Value Else xRiga.Cells(6).Value = ""
            End If
            If Not IsDBNull(Rec.Fields("DATAFIRMA").Value) Then xRiga.Cells(7).Value = Rec.Fields("DATAFIRMA").Value Else xRiga.Cells(7).Value = ""
            ' A valid DATACREAZIONEMOD overwrites DATAFIRMA in column 7 and is shown as a short
            ' date.
            If Not IsDBNull(Rec.Fields("DATACREAZIONEMOD").Value) Then
                If IsDate(Rec.Fields("DATACREAZIONEMOD").Value) Then xRiga.Cells(7).Value = FormatDateTime(Rec.Fields("DATACREAZIONEMOD").Value, DateFormat.ShortDate)
            End If

            xRiga.EndEdit()

            Rec.MoveNext()
        Loop

        Rec.Close()

        ' The first row becomes current when any rows were loaded.
        If rptcListaModelli.RowCount > 0 Then rptcListaModelli.Row = 0

        Cursor.Current = Cursors.Default
        ' The cursor is reset and the form enabled only on this normal path.
        Me.Enabled = True

        Exit Sub
Errore:
        Dim stRr As String
        stRr = GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "RichiamaModelli", False)
        If stRr <> "N" Then
            Resume Next
        End If
        End
    End Sub

    Private Sub cmdRichiamaModelli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRichiamaModelli.Click
        RichiamaModelli()
    End Sub

    ''' <summary>
    ''' Both option buttons share this handler, so switching mode rebuilds the combo and clears the
    ''' grid.
    ''' </summary>
    Private Sub optIntermediario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIntermediario2.Click, optIntermediario1.Click
        CompilaComboCF()
    End Sub
End Class

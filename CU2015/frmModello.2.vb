' Code-behind for a model entry form. CreaColonne records the model type and adjusts the send-type
' marker and the cmdRichiamaD command. On load, the company record selected by CodAnaAzienda is
' read from AB_AZIENDE into the header labels. RichiamaModelloEsistente fills the controls and the
' D, G1, G2 and H datasets from the tables that share one ID. On closing, the user may save, and
' the form then hands control back to either frmInvioTelematico or frmGestioneModello according to
' InviaFile. The shared Base connection and the fields TipoModello, CodAnaAzienda, ControllaUscita
' and InviaFile carry state between these steps.
Option Strict Off
Option Explicit On

Imports System
Imports ADODB

Imports DllStampaModello

Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the type for later use. The value "0" marks lblTIPOINVIO_0 and hides cmdRichiamaD.
    ''' Any other value, for example "1" or "2", marks lblTIPOINVIO_1_2 and shows the command.
    ''' </summary>
    Public Sub CreaColonne(ByVal cTipoModello As String)
        TipoModello = cTipoModello
        If TipoModello = "0" Then
            lblTIPOINVIO_0.Text = "X"
            uiCommandManagerStandard.Commands("cmdRichiamaD").Visible = Janus.Windows.UI.InheritableBoolean.False
        Else
            lblTIPOINVIO_1_2.Text = "X"
            uiCommandManagerStandard.Commands("cmdRichiamaD").Visible = Janus.Windows.UI.InheritableBoolean.True

        End If
        ' The status bar repeats the caption of the model-type group.
        stbPanelLeft.Text = grpTipoModello.Text

    End Sub
    ''' <summary>
    ''' The prompt appears only while ControllaUscita is True; otherwise the form closes with no
    ''' question and no change of form.
    ''' </summary>
    Private Sub frmModello_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ControllaUscita = True Then
            Select Case MsgBox("Salvo le modifiche?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or
             MsgBoxStyle.AbortRetryIgnore, Me.Text)
                Case MsgBoxResult.Yes
                    ' Saving requires ControllaDati to pass. If it fails, the close is cancelled
                    ' so the user can correct the data.
                    If ControllaDati() Then
                        Salva()
                        ' After saving, control returns to the sending form when InviaFile is set,
                        ' otherwise to the management form.
                        If InviaFile Then
                            frmInvioTelematico.Show()
                        Else
                            frmGestioneModello.Show()
                        End If
                        ' Errors raised while disposing during the close are ignored here, so they
                        ' never reach an error handler.
                        On Error Resume Next
                        Dispose()
                        On Error GoTo 0
                    Else
                        e.Cancel = True
                    End If
                ' Cancel leaves the form open with the edits intact.
                Case MsgBoxResult.Cancel
                    e.Cancel = True
                ' Any other answer discards the edits but returns to the same next form as a save
                ' would.
                Case Else
                    If InviaFile Then
                        frmInvioTelematico.Show()
                    Else
                        frmGestioneModello.Show()

                    End If
                    On Error Resume Next
                    Dispose()
                    On Error GoTo 0
            End Select
        End If
    End Sub
    Private Sub frmModello_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error jumps to ERRORE, which may resume at the next statement.
        On Error GoTo ERRORE

        tabModello.TabIndex = 0
        Dim RsLeggiDatiAZ As New ADODB.Recordset


        ' With an empty company code, no header data is loaded and the anomaly labels are not
        ' refreshed.
        If CodAnaAzienda <> "" Then
            ' The import command is only ever enabled here, never disabled, so for other companies
            ' it keeps its designer state.
            If AziendaAbaco Then
                uiCommandManagerStandard.Commands("cmdImportDaAbaco").Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If

            ' Single quotes are doubled so the company code stays inside the SQL string literal.
            RsLeggiDatiAZ.Open("SELECT * FROM AB_AZIENDE" &
                               " WHERE CodiceAZ='" & Replace(CodAnaAzienda, "'", "''") &
                               "'", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            If RsLeggiDatiAZ.EOF = False Then

                If Not IsDBNull(RsLeggiDatiAZ("CF").Value) Then
                    lblCF.Text = RsLeggiDatiAZ("CF").Value
                End If
                If Not IsDBNull(RsLeggiDatiAZ("Persona").Value) Then
                    ' A natural person is shown as COGNOME followed by a space and NOME. Otherwise
                    ' the company name RS is used. If COGNOME is null, NOME is appended to the
                    ' label's existing text.
                    If RsLeggiDatiAZ("Persona").Value = True Then
                        If Not IsDBNull(RsLeggiDatiAZ("COGNOME").Value) Then
                            lblDenominazione.Text = RsLeggiDatiAZ("COGNOME").Value
                        End If
                        If Not IsDBNull(RsLeggiDatiAZ("NOME").Value) Then

                            lblDenominazione.Text = lblDenominazione.Text & " " & RsLeggiDatiAZ("NOME").Value
                        End If
                    Else

                        If Not IsDBNull(RsLeggiDatiAZ("RS").Value) Then
                            lblDenominazione.Text = RsLeggiDatiAZ("RS").Value
                        End If
                    End If
                End If

                If Not IsDBNull(RsLeggiDatiAZ("TEL_FAX").Value) Then
                    lblTelFax.Text = RsLeggiDatiAZ("TEL_FAX").Value
                End If
                If Not IsDBNull(RsLeggiDatiAZ("EMAIL").Value) Then
                    lblEmail.Text = RsLeggiDatiAZ("EMAIL").Value
                End If
                ' Copied only after the denomination has been built, so the status bar shows the
                ' full name.
                stbPanelLeftAna.Text = lblDenominazione.Text

                If Not IsDBNull(RsLeggiDatiAZ("RCF").Value) Then
                    lblRCF.Text = RsLeggiDatiAZ("RCF").Value
                End If
                If Not IsDBNull(RsLeggiDatiAZ("RCODICECARICA").Value) Then
                    lblRCODICECARICA.Text = RsLeggiDatiAZ("RCODICECARICA").Value
                End If

                ' The representative's name follows the same surname-then-name pattern.
                If Not IsDBNull(RsLeggiDatiAZ("RCOGNOME").Value) Then
                    lblRDenominazione.Text = RsLeggiDatiAZ("RCOGNOME").Value
                End If

                If Not IsDBNull(RsLeggiDatiAZ("RNOME").Value) Then

                    lblRDenominazione.Text = lblRDenominazione.Text & " " & RsLeggiDatiAZ("RNOME").Value
                End If

                If Not IsDBNull(RsLeggiDatiAZ("RCFRS").Value) Then
                    lblRCFRS.Text = RsLeggiDatiAZ("RCFRS").Value
                End If
                If Not IsDBNull(RsLeggiDatiAZ("RCF").Value) Then
                    lblRCF.Text = RsLeggiDatiAZ("RCF").Value
                End If
                If Not IsDBNull(RsLeggiDatiAZ("INTCF").Value) Then
                    lblINTCF.Text = RsLeggiDatiAZ("INTCF").Value
                End If
            End If
            RsLeggiDatiAZ.Close()

            ' Runs after all the labels are filled, so the anomaly check sees the loaded values.
            AccendiLBLAnomalie()
        End If
        Exit Sub
' When GestioneERRORE returns anything other than "N", execution resumes after the failing
' statement, so a missing field leaves its label unchanged and loading continues. "N" ends the
' application.
ERRORE:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " frmModello_Load", False) <> "N" Then
            Resume Next
        End If
        End
    End Sub

    Public Sub RichiamaModelloEsistente(ByVal rmID As Long)
        On Error GoTo errcmdCARICA_Click

        ' The numeric ID is concatenated into the filter shared by every query; for example, 42
        ' gives " WHERE ID=42".
        Dim StrSQLFiltro As String = " WHERE ID=" & rmID & ""
        Dim RsF As ADODB.Recordset
        Dim Rs As ADODB.Recordset

        RsF = New ADODB.Recordset
        Rs = New ADODB.Recordset

        Cursor.Current = Cursors.WaitCursor
        ' Today's date is the default creation date, replaced by DATACREAZIONEMOD when the
        ' frontispiece row has one.
        lblDATACREAZIONEMOD.Text = FormatDateTime(Now, DateFormat.ShortDate)

        RsF.Open("SELECT * FROM AB_FRONTESPIZIO " &
                 StrSQLFiltro &
                "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

        If RsF.EOF = False Then
            lblID.Text = RsF("ID").Value
            If Not IsDBNull(RsF("DATACREAZIONEMOD").Value) Then
                lblDATACREAZIONEMOD.Text = RsF("DATACREAZIONEMOD").Value
            Else
                lblDATACREAZIONEMOD.Text = FormatDateTime(Now, DateFormat.ShortDate)
            End If

            If Not IsDBNull(RsF("DATAIMPEGNO").Value) Then
                txtDATAIMPEGNO.Text = RsF("DATAIMPEGNO").Value
            End If

            If Not IsDBNull(RsF("FIRMA").Value) Then
                chkFIRMA.Checked = RsF("FIRMA").Value
            End If
            If Not IsDBNull(RsF("DATAFIRMA").Value) Then
                txtDATAFIRMA.Text = RsF("DATAFIRMA").Value
            End If
            If Not IsDBNull(RsF("FIRMASTINT").Value) Then
                txtFIRMASTINT.Text = RsF("FIRMASTINT").Value
            End If
            If Not IsDBNull(RsF("FIRMAST").Value) Then
                txtFIRMAST.Text = RsF("FIRMAST").Value
            End If
            ' Type 1 is the default. A stored "1" keeps it, and any other non-null value selects
            ' option 2.
            optTIPO_IMPEGNO_1.Checked = True
            optTIPO_IMPEGNO_2.Checked = False
            If Not IsDBNull(RsF("TIPO_IMPEGNO").Value) Then
                If RsF("TIPO_IMPEGNO").Value = "1" Then
                    optTIPO_IMPEGNO_1.Checked = True
                    optTIPO_IMPEGNO_2.Checked = False
                Else
                    optTIPO_IMPEGNO_1.Checked = False
                    optTIPO_IMPEGNO_2.Checked = True
                End If
            End If
        End If
        RsF.Close()
        'generalità 
        RsF.Open("SELECT * FROM CT " &
                StrSQLFiltro &
                "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        ' The taxpayer fiscal code is taken from the company record in AB_AZIENDE, not from the CT
        ' row.
        If RsF.EOF = False Then
            Dim RsC As New ADODB.Recordset
            RsC.Open("SELECT CF FROM AB_AZIENDE" &
            " WHERE CodiceAZ='" & Replace(CodAnaAzienda, "'", "''") &
                               "'", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            If RsC.EOF = False Then
                If Not IsDBNull(RsC("CF").Value) Then
                    txtCTCF.Text = RsC("CF").Value
                End If
            End If

            RsC.Close()
            If Not IsDBNull(RsF("CELLULARE").Value) Then
                txtCELLULARE.Text = RsF("CELLULARE").Value
            End If

            If Not IsDBNull(RsF("EMAIL").Value) Then
                txtEMAIL.Text = RsF("EMAIL").Value
            End If

            chkFISCONLINE.Checked = RsF("FISCONLINE").Value
            If Not IsDBNull(RsF("CODSEDEENTRATEL").Value) Then
                txtCODSEDEENTRATEL.Text = RsF("CODSEDEENTRATEL").Value
            End If

            If Not IsDBNull(RsF("INTCF").Value) Then
                txtINTCF.Text = RsF("INTCF").Value
            End If
            If Not IsDBNull(RsF("INTCODSEDEENTRATEL").Value) Then
                txtINTCODSEDEENTRATEL.Text = RsF("INTCODSEDEENTRATEL").Value
            End If
            If Not IsDBNull(RsF("INTCELLULARE").Value) Then
                txtINTCELLULARE.Text = RsF("INTCELLULARE").Value
            End If

            If Not IsDBNull(RsF("INTEMAIL").Value) Then
                txtINTEMAIL.Text = RsF("INTEMAIL").Value
            End If
            chkFIRMASOSTITUTO.Checked = RsF("FIRMASOSTITUTO").Value

            ' The X marks that a CT row exists for this model.
            lblCT.Text = "X"

        End If
        RsF.Close()
        'dati familiari a carico e sostituto
        Rs.Open("SELECT * FROM D " &
                StrSQLFiltro &
                "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

        ' Moving to the last row and back returns the cursor to the start before the fill and
        ' makes the keyset cursor report a full RecordCount.
        If Rs.EOF = False Then
            Rs.MoveLast()
            Rs.MoveFirst()
        End If
        ' Only the D data is bound to rptcD here; G1, G2 and H are filled into their own datasets.
        daD.Fill(dsD, Rs, "D")
        rptcD.SetDataBinding(dsD, "D")
        Rs.Open("SELECT * FROM G1 " &
                StrSQLFiltro &
                "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        If Rs.EOF = False Then
            Rs.MoveLast()
            Rs.MoveFirst()
            ' lblNG shows how many G1 rows the model has; lblNH does the same for H below.
            lblNG.Text = Rs.RecordCount
        End If
        daG1.Fill(dsG1, Rs, "G1")
        Rs.Open("SELECT * FROM G2 " &
                StrSQLFiltro &
                "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        If Rs.EOF = False Then
            Rs.MoveLast()
            Rs.MoveFirst()
        End If
        daG2.Fill(dsG2, Rs, "G2")

        Rs.Open("SELECT * FROM H " &
          StrSQLFiltro &
          "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        If Rs.EOF = False Then
            Rs.MoveLast()
            Rs.MoveFirst()
            lblNH.Text = Rs.RecordCount
        End If
        daH.Fill(dsH, Rs, "H")

        ' The filter and the anomaly labels are applied only after every dataset has been filled.
        AttivaFiltro()
        AccendiLBLAnomalie()
        Exit Sub
' The handler works as in the load: anything other than "N" continues after the failing statement,
' and "N" ends the application.
errcmdCARICA_Click:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " RichiamaModelloEsistente", False) <> "N" Then
            Resume Next
        End If
        End
    End Sub

End Class

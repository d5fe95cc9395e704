' Loads, validates and returns one record in this form. Rigo runs first: it stores the edit mode,
' the H and G flags and the progressive number, fills the combos, and in edit mode copies the
' shared Dato array into the controls. cmdOK_Click then validates, saves and passes the mode and
' module counts to frmModello before closing. A keypress in any of the three comune boxes clears
' the fields tied to it.
Imports Janus.Windows.GridEX
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports Janus.Windows.GridEX.EditControls

Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    Public Sub Rigo(ByVal bModifica As Boolean, ByVal bQuadroH As Boolean, ByVal bQuadroG As Boolean, ByVal bProgressivo As Long)
        Modifica = bModifica
        QuadroH = bQuadroH
        QuadroG = bQuadroG
        ProgressivoCU = bProgressivo

        RiempiCombo()

        ' Controls are filled only in edit mode, and Dato indices 22 to 24 are not read here.
        If Modifica = True Then
            txtCF.Text = Dato(1)
            txtCOGNOME.Text = Dato(2)
            txtNOME.Text = Dato(3)
            cmbSESSO.SelectedValue = Dato(4)
            txtDATANASCITA.Text = Dato(5)
            txtCOMUNENASCITA.Text = Dato(6)
            txtPRNASCITA.Text = Dato(7)
            cmbCATECORIEPARTICOLARI.SelectedValue = Dato(8)
            cmbEVENTIECCEZ.SelectedValue = Dato(9)
            cmbCASIDIESCLUSIONE.SelectedValue = Dato(10)
            txtCOMUNE2014.Text = Dato(11)
            txtPR2014.Text = Dato(12)
            txtCODICECOMUNE2014.Text = Dato(13)
            txtCOMUNE2015.Text = Dato(14)
            txtPR2015.Text = Dato(15)
            txtCODICECOMUNE2015.Text = Dato(16)
            txtRCF.Text = Dato(17)
            txtECF.Text = Dato(18)
            txtELOCALITA.Text = Dato(19)
            txtEINDIRIZZO.Text = Dato(20)
            cmbECODICESTATO.SelectedValue = Dato(21)
            chkQuadroG.Checked = QuadroG
            chkQuadroH.Checked = QuadroH

            txtORDINEINTERNO.Text = Dato(25)
            If QuadroG = True Then
                ' Maximum is set before Value so the stored count is never above the limit. The
                ' handler is then called directly so its module setup runs.
                udNModuliG.Maximum = Dato(26)
                udNModuliG.Value = Dato(26)
                udNModuliG_ValueChanged(Nothing, Nothing)
            End If
            If QuadroH = True Then
                udNModuliH.Maximum = Dato(27)
                udNModuliH.Value = Dato(27)
                udNModuliH_ValueChanged(Nothing, Nothing)
            End If

            ' A value of "0" hides the group. A value of "1" or "2" shows it and checks the
            ' matching option, while any other value shows it and leaves the options unchanged.
            If Dato(28) = "0" Then
                grpTIPOINVIO.Visible = False
            Else
                grpTIPOINVIO.Visible = True
                If Dato(28) = "1" Then
                    optTipoInvio_1.Checked = True
                    optTipoInvio_2.Checked = False
                Else
                    If Dato(28) = "2" Then
                        optTipoInvio_2.Checked = True
                        optTipoInvio_1.Checked = False
                    End If
                End If

            End If
            txtPROTOCOLLO_SOST_ANN.Text = Dato(29)
            txtPROTOCOLLO.Text = Dato(30)
        End If


        ' In both modes the tab pages and buttons follow the checkboxes, so a section can only be
        ' opened while it is checked.
        tabCertificazione.TabPages(2).Enabled = chkQuadroH.Checked
        tabCertificazione.TabPages(1).Enabled = chkQuadroG.Checked
        cmdQuadroG.Enabled = chkQuadroG.Checked
        cmdQuadroH.Enabled = chkQuadroH.Checked
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Nothing is saved or sent back unless ControllaDati returns True.
        If (ControllaDati()) Then
            Salva()
            frmModello.AggiungiRiga(Modifica, NModuloQH, NModuloQG, False)
            Me.Close()
            Me.Dispose()
        End If

    End Sub


    Private Sub txtComune_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCOMUNENASCITA.KeyPress, txtCOMUNE2015.KeyPress, txtCOMUNE2014.KeyPress

        On Error GoTo ChiudiErr

        Dim txtTXT As Janus.Windows.GridEX.EditControls.EditBox
        txtTXT = sender

        ' Typing in a comune box clears the province and code that belong to that comune.
        Select Case sender.Name
            Case "txtCOMUNENASCITA"
                txtPRNASCITA.Text = ""
            Case "txtCOMUNE2014"
                txtPR2014.Text = ""
                txtCODICECOMUNE2014.Text = ""
            Case "txtCOMUNE2015"
                txtPR2015.Text = ""
                txtCODICECOMUNE2015.Text = ""
        End Select



        Exit Sub

ChiudiErr:
        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Execution resumes at the next statement unless GestioneERRORE returns "N".
        If (GestioneERRORE(Err.Number, Err.Description, "txtComune_KeyPress", False) <> "N") Then
            Resume Next
        End If
    End Sub
End Class

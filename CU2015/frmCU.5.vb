' When one of three comune boxes loses focus, this fills the matching provincia box, and for 2014
' and 2015 also the codice comune box, but only where that box is still blank after trimming, so
' typed values stay. Lookups use ProvinciaDaComune and CodiceComuneDaComune.
Imports Janus.Windows.GridEX.EditControls

Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    Private Sub txtComune_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCOMUNENASCITA.LostFocus, txtCOMUNE2015.LostFocus, txtCOMUNE2014.LostFocus
        On Error GoTo L1

        Dim txt As EditBox
        txt = CType(sender, EditBox)

        ' The branch is chosen by the control's Name, so a renamed box that is still listed in
        ' Handles gets no autofill.
        Select Case sender.Name
            Case "txtCOMUNENASCITA"
                If Trim(txtPRNASCITA.Text) = "" Then
                    txtPRNASCITA.Text = ProvinciaDaComune(txt.Text)
                End If
            Case "txtCOMUNE2014"
                If Trim(txtPR2014.Text) = "" Then
                    txtPR2014.Text = ProvinciaDaComune(txtCOMUNE2014.Text)
                End If
                If Trim(txtCODICECOMUNE2014.Text) = "" Then
                    txtCODICECOMUNE2014.Text = CodiceComuneDaComune(txtCOMUNE2014.Text)
                End If
            Case "txtCOMUNE2015"
                If Trim(txtPR2015.Text) = "" Then
                    txtPR2015.Text = ProvinciaDaComune(txtCOMUNE2015.Text)
                End If
                If Trim(txtCODICECOMUNE2015.Text) = "" Then
                    txtCODICECOMUNE2015.Text = CodiceComuneDaComune(txtCOMUNE2015.Text)
                End If
        End Select
        Exit Sub
L1:
        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' After an error, the cursor is reset, and unless GestioneERRORE returns "N", execution
        ' resumes after the failing statement.
        If GestioneERRORE(Err.Number, Err.Description, "txtComune_LostFocus", False) <> "N" Then Resume Next
    End Sub
End Class

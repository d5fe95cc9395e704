' Shows why a feature is blocked by the licence and lets the user run the licence check. The code
' button hides the form and runs the check, and the form is closed and disposed only if a licence
' is present, because a missing licence ends the application.
Imports System.Windows.Forms
Public Class frmLicenza

    Public Sub TipoMessaggio(ByVal Demo As Boolean, ByVal MultiAziendale As Boolean)
        If Demo = True Then
            txtMessaggio.Text = "Versione demo, founzionalità non abilitata."
        End If
        ' Tested after Demo, so when both flags are True this message overwrites the demo one.
        If MultiAziendale = True Then
            txtMessaggio.Text = "Versione licenza demo o mono aziendale impossibile creare una nuova azienda."
        End If
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSito.LinkClicked
        ApriLink("http://www.softwarehouse.example/prodotti/cu/listino.aspx")
    End Sub
    Private Sub PrimoControlloLicenza()
        Dim Registrazione As New RegistrazioneCU2015.clsRegistrazioneCU2015
        '   Controllo lo stato della protezione
        Registrazione.ControlloAttivazione(True)
        Cursor.Current = Cursors.Default
        ' Pumps window messages until activation reports it has finished, so the UI keeps
        ' responding during the wait.
        While Not Registrazione.FinitoAttivazione
            System.Windows.Forms.Application.DoEvents()
        End While
        ' Se non è presente la licenza termina tutto
        If Registrazione.PresenzaLicenza = False Then End
        Registrazione = Nothing

    End Sub

    Private Sub cmdCodice_Click(sender As Object, e As EventArgs) Handles cmdCodice.Click
        Me.Visible = False
        PrimoControlloLicenza()
        Me.Close()
        Me.Dispose()
    End Sub
End Class

''' <summary>
''' Nome del programma e versione (cmdInformazioniSu di frmModello).
''' </summary>
Public Class frmAbout

    ''' <summary>
    ''' Title, name label and version label are filled on each load from the assembly's product name
    ''' and version, not from fixed text.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Informazioni su " & My.Application.Info.ProductName
        lblNome.Text = My.Application.Info.ProductName
        lblVersione.Text = "Versione " & My.Application.Info.Version.ToString
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub

End Class

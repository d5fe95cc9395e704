''' <summary>
''' Opzioni della stampa dei modelli (cmdStampaModello di frmModello): la colonna di D per
''' l'ordinamento (CampoDOrdinamentoStampa), un valore facoltativo di quella colonna da stampare
''' soltanto (CampoOrdinamentoDaStampare) e le pagine 8 e 9 (P852). Chiusa senza conferma lascia
''' CampoDOrdinamentoStampa vuoto, e il chiamante non stampa nulla.
''' </summary>
Public Class frmFitroStampa

    Private Sub frmFitroStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbOrdinamento.SelectedIndex = 0
    End Sub

    Private Sub frmFitroStampa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then CampoDOrdinamentoStampa = ""
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        CampoDOrdinamentoStampa = cmbOrdinamento.SelectedValue
        CampoOrdinamentoDaStampare = Trim(txtValore.Text)
        P852 = chkP852.Checked
    End Sub

End Class

''' <summary>
''' Anteprima di un documento di stampa (la lista dei percipienti di frmModello, quella dei
''' modelli di frmInvioTelematico) con il pulsante che lo stampa.
''' </summary>
Public Class frmPrintPreview

    Public Overloads Sub Show(ByVal Documento As System.Drawing.Printing.PrintDocument, ByVal Proprietario As IWin32Window, ByVal Titolo As String)
        ppcAnteprima.Document = Documento
        Me.Text = Titolo
        Me.Show(Proprietario)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        On Error GoTo Errore
        ' The preview leaves its own print controller on the document (Mono): print to the printer.
        ppcAnteprima.Document.PrintController = New System.Drawing.Printing.StandardPrintController
        ppcAnteprima.Document.Print()
        Exit Sub
Errore:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - cmdStampa_Click", False) <> "N" Then Resume Next
        End
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

End Class

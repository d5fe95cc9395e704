<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstvLista = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'lstvLista
        '
        Me.lstvLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstvLista.Name = "lstvLista"
        Me.lstvLista.View = System.Windows.Forms.View.Details
        Me.lstvLista.Columns.Add("File", 300)
        Me.lstvLista.Columns.Add("Ordine", 60)
        '
        'frmLista
        '
        Me.ClientSize = New System.Drawing.Size(380, 260)
        Me.Controls.Add(Me.lstvLista)
        Me.Name = "frmLista"
        Me.Text = "frmLista"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstvLista As System.Windows.Forms.ListView
End Class

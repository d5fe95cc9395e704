<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ppcAnteprima = New System.Windows.Forms.PrintPreviewControl()
        Me.cmdStampa = New Janus.Windows.EditControls.UIButton()
        Me.cmdChiudi = New Janus.Windows.EditControls.UIButton()
        Me.SuspendLayout()
        '
        'ppcAnteprima
        '
        Me.ppcAnteprima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ppcAnteprima.Location = New System.Drawing.Point(0, 44)
        Me.ppcAnteprima.Name = "ppcAnteprima"
        Me.ppcAnteprima.Size = New System.Drawing.Size(800, 556)
        Me.ppcAnteprima.TabIndex = 2
        '
        'cmdStampa
        '
        Me.cmdStampa.Location = New System.Drawing.Point(8, 6)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(100, 32)
        Me.cmdStampa.TabIndex = 0
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.ToolTipText = "Stampa il documento"
        Me.cmdStampa.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdChiudi
        '
        Me.cmdChiudi.Location = New System.Drawing.Point(114, 6)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(100, 32)
        Me.cmdChiudi.TabIndex = 1
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'frmPrintPreview
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.ppcAnteprima)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdStampa)
        Me.Name = "frmPrintPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anteprima di stampa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ppcAnteprima As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents cmdStampa As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdChiudi As Janus.Windows.EditControls.UIButton
End Class

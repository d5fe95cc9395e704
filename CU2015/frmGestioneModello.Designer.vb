<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGestioneModello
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
        Me.components = New System.ComponentModel.Container()
        Dim rptcListaModelli_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestioneModello))
        Me.lblAzienda = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.rptcListaModelli = New Janus.Windows.GridEX.GridEX()
        Me.cmdNuovoOrdinario = New Janus.Windows.EditControls.UIButton()
        Me.cmdNuovoSostitutivo = New Janus.Windows.EditControls.UIButton()
        Me.cmdApri = New Janus.Windows.EditControls.UIButton()
        Me.cmdCambiaAzienda = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.rptcListaModelli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAzienda
        '
        Me.lblAzienda.AutoSize = True
        Me.lblAzienda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblAzienda.Location = New System.Drawing.Point(12, 12)
        Me.lblAzienda.Name = "lblAzienda"
        Me.lblAzienda.Size = New System.Drawing.Size(0, 16)
        Me.lblAzienda.TabIndex = 0
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.Controls.Add(Me.rptcListaModelli)
        Me.UiGroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(540, 284)
        Me.UiGroupBox1.TabIndex = 1
        Me.UiGroupBox1.Text = "Modelli"
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'rptcListaModelli
        '
        Me.rptcListaModelli.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.rptcListaModelli.AllowColumnDrag = False
        Me.rptcListaModelli.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.rptcListaModelli.AlternatingColors = True
        Me.rptcListaModelli.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.rptcListaModelli.ColumnAutoResize = True
        rptcListaModelli_DesignTimeLayout.LayoutString = resources.GetString("rptcListaModelli_DesignTimeLayout.LayoutString")
        Me.rptcListaModelli.DesignTimeLayout = rptcListaModelli_DesignTimeLayout
        Me.rptcListaModelli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptcListaModelli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rptcListaModelli.GroupByBoxVisible = False
        Me.rptcListaModelli.Location = New System.Drawing.Point(3, 16)
        Me.rptcListaModelli.Name = "rptcListaModelli"
        Me.rptcListaModelli.SettingsKey = "rptcListaModelli"
        Me.rptcListaModelli.Size = New System.Drawing.Size(534, 265)
        Me.rptcListaModelli.TabIndex = 1
        Me.rptcListaModelli.UseCompatibleTextRendering = True
        Me.rptcListaModelli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'cmdNuovoOrdinario
        '
        Me.cmdNuovoOrdinario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNuovoOrdinario.Location = New System.Drawing.Point(12, 330)
        Me.cmdNuovoOrdinario.Name = "cmdNuovoOrdinario"
        Me.cmdNuovoOrdinario.Size = New System.Drawing.Size(130, 32)
        Me.cmdNuovoOrdinario.TabIndex = 2
        Me.cmdNuovoOrdinario.Text = "Nuovo ordinario"
        Me.cmdNuovoOrdinario.ToolTipText = "Nuovo modello ordinario"
        Me.cmdNuovoOrdinario.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdNuovoSostitutivo
        '
        Me.cmdNuovoSostitutivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNuovoSostitutivo.Location = New System.Drawing.Point(148, 330)
        Me.cmdNuovoSostitutivo.Name = "cmdNuovoSostitutivo"
        Me.cmdNuovoSostitutivo.Size = New System.Drawing.Size(130, 32)
        Me.cmdNuovoSostitutivo.TabIndex = 3
        Me.cmdNuovoSostitutivo.Text = "Nuovo sostitutivo"
        Me.cmdNuovoSostitutivo.ToolTipText = "Nuovo modello sostitutivo"
        Me.cmdNuovoSostitutivo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdApri
        '
        Me.cmdApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdApri.Location = New System.Drawing.Point(284, 330)
        Me.cmdApri.Name = "cmdApri"
        Me.cmdApri.Size = New System.Drawing.Size(130, 32)
        Me.cmdApri.TabIndex = 4
        Me.cmdApri.Text = "Apri"
        Me.cmdApri.ToolTipText = "Apre il modello selezionato"
        Me.cmdApri.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdCambiaAzienda
        '
        Me.cmdCambiaAzienda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCambiaAzienda.Location = New System.Drawing.Point(420, 330)
        Me.cmdCambiaAzienda.Name = "cmdCambiaAzienda"
        Me.cmdCambiaAzienda.Size = New System.Drawing.Size(130, 32)
        Me.cmdCambiaAzienda.TabIndex = 5
        Me.cmdCambiaAzienda.Text = "Cambia azienda"
        Me.cmdCambiaAzienda.ToolTipText = "Torna all'elenco delle aziende"
        Me.cmdCambiaAzienda.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'frmGestioneModello
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(564, 374)
        Me.Controls.Add(Me.cmdNuovoOrdinario)
        Me.Controls.Add(Me.cmdNuovoSostitutivo)
        Me.Controls.Add(Me.cmdApri)
        Me.Controls.Add(Me.cmdCambiaAzienda)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me.lblAzienda)
        Me.MaximizeBox = False
        Me.Name = "frmGestioneModello"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CU2015 - Modelli"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.rptcListaModelli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAzienda As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents rptcListaModelli As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmdNuovoOrdinario As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdNuovoSostitutivo As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdApri As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdCambiaAzienda As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportAziendaAbaco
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
        Dim rptcListaAziende_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportAziendaAbaco))
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.rptcListaAziende = New Janus.Windows.GridEX.GridEX()
        Me.cmdCreaNuova = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.rptcListaAziende, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.Controls.Add(Me.rptcListaAziende)
        Me.UiGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(677, 243)
        Me.UiGroupBox1.TabIndex = 1
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'rptcListaAziende
        '
        Me.rptcListaAziende.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.rptcListaAziende.AllowColumnDrag = False
        Me.rptcListaAziende.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.rptcListaAziende.AlternatingColors = True
        Me.rptcListaAziende.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.rptcListaAziende.ColumnAutoResize = True
        rptcListaAziende_DesignTimeLayout.LayoutString = resources.GetString("rptcListaAziende_DesignTimeLayout.LayoutString")
        Me.rptcListaAziende.DesignTimeLayout = rptcListaAziende_DesignTimeLayout
        Me.rptcListaAziende.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptcListaAziende.DynamicFiltering = True
        Me.rptcListaAziende.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.EnterMovesToNextColumn
        Me.rptcListaAziende.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.rptcListaAziende.FilterRowUpdateMode = Janus.Windows.GridEX.FilterRowUpdateMode.WhileTyping
        Me.rptcListaAziende.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rptcListaAziende.GroupByBoxVisible = False
        Me.rptcListaAziende.Location = New System.Drawing.Point(3, 8)
        Me.rptcListaAziende.Name = "rptcListaAziende"
        Me.rptcListaAziende.SettingsKey = "rptcListaModelli"
        Me.rptcListaAziende.Size = New System.Drawing.Size(671, 232)
        Me.rptcListaAziende.TabIndex = 2
        Me.rptcListaAziende.UseCompatibleTextRendering = True
        Me.rptcListaAziende.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'cmdCreaNuova
        '
        Me.cmdCreaNuova.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCreaNuova.Image = CType(resources.GetObject("cmdCreaNuova.Image"), System.Drawing.Image)
        Me.cmdCreaNuova.Location = New System.Drawing.Point(15, 268)
        Me.cmdCreaNuova.Name = "cmdCreaNuova"
        Me.cmdCreaNuova.Size = New System.Drawing.Size(197, 32)
        Me.cmdCreaNuova.TabIndex = 2
        Me.cmdCreaNuova.Text = "Importa aziende selezionate"
        Me.cmdCreaNuova.ToolTipText = "Importa aziende selezionate"
        Me.cmdCreaNuova.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'frmImportAziendaAbaco
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(701, 312)
        Me.Controls.Add(Me.cmdCreaNuova)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmImportAziendaAbaco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importa Azienda da Abaco Enterprise"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.rptcListaAziende, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdCreaNuova As Janus.Windows.EditControls.UIButton
    Friend WithEvents rptcListaAziende As Janus.Windows.GridEX.GridEX
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class

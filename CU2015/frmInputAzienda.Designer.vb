<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputAzienda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputAzienda))
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.rptcListaAziende = New Janus.Windows.GridEX.GridEX()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.chkPersona = New Janus.Windows.EditControls.UICheckBox()
        Me.lblCF = New System.Windows.Forms.Label()
        Me.txtCF = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblCOGNOME = New System.Windows.Forms.Label()
        Me.txtCOGNOME = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblNOME = New System.Windows.Forms.Label()
        Me.txtNOME = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRS = New System.Windows.Forms.Label()
        Me.txtRS = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblCOMUNE = New System.Windows.Forms.Label()
        Me.txtCOMUNE = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblPR = New System.Windows.Forms.Label()
        Me.txtPR = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblCAP = New System.Windows.Forms.Label()
        Me.txtCAP = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblINDIRIZZO = New System.Windows.Forms.Label()
        Me.txtINDIRIZZO = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblTEL_FAX = New System.Windows.Forms.Label()
        Me.txtTEL_FAX = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblEMAIL = New System.Windows.Forms.Label()
        Me.txtEMAIL = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblCODICEATTIVITA = New System.Windows.Forms.Label()
        Me.txtCODICEATTIVITA = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblCODICESEDE = New System.Windows.Forms.Label()
        Me.txtCODICESEDE = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRCF = New System.Windows.Forms.Label()
        Me.txtRCF = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRCODICECARICA = New System.Windows.Forms.Label()
        Me.txtRCODICECARICA = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRCOGNOME = New System.Windows.Forms.Label()
        Me.txtRCOGNOME = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRNOME = New System.Windows.Forms.Label()
        Me.txtRNOME = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRCFRS = New System.Windows.Forms.Label()
        Me.txtRCFRS = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblINTCF = New System.Windows.Forms.Label()
        Me.txtINTCF = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.cmdNuova = New Janus.Windows.EditControls.UIButton()
        Me.cmdModifica = New Janus.Windows.EditControls.UIButton()
        Me.cmdSalva = New Janus.Windows.EditControls.UIButton()
        Me.cmdModelli = New Janus.Windows.EditControls.UIButton()
        Me.cmdImportaFile = New Janus.Windows.EditControls.UIButton()
        Me.cmdImportaAbaco = New Janus.Windows.EditControls.UIButton()
        Me.cmdInvioTelematico = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.rptcListaAziende, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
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
        Me.UiGroupBox1.Size = New System.Drawing.Size(716, 200)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.Text = "Aziende"
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'rptcListaAziende
        '
        Me.rptcListaAziende.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.rptcListaAziende.AllowColumnDrag = False
        Me.rptcListaAziende.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.rptcListaAziende.AlternatingColors = True
        Me.rptcListaAziende.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.rptcListaAziende.ColumnAutoResize = True
        rptcListaAziende_DesignTimeLayout.LayoutString = resources.GetString("rptcListaAziende_DesignTimeLayout.LayoutString")
        Me.rptcListaAziende.DesignTimeLayout = rptcListaAziende_DesignTimeLayout
        Me.rptcListaAziende.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptcListaAziende.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rptcListaAziende.GroupByBoxVisible = False
        Me.rptcListaAziende.Location = New System.Drawing.Point(3, 16)
        Me.rptcListaAziende.Name = "rptcListaAziende"
        Me.rptcListaAziende.SettingsKey = "rptcListaAziende"
        Me.rptcListaAziende.Size = New System.Drawing.Size(710, 181)
        Me.rptcListaAziende.TabIndex = 1
        Me.rptcListaAziende.UseCompatibleTextRendering = True
        Me.rptcListaAziende.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.Controls.Add(Me.chkPersona)
        Me.UiGroupBox2.Controls.Add(Me.lblCF)
        Me.UiGroupBox2.Controls.Add(Me.txtCF)
        Me.UiGroupBox2.Controls.Add(Me.lblCOGNOME)
        Me.UiGroupBox2.Controls.Add(Me.txtCOGNOME)
        Me.UiGroupBox2.Controls.Add(Me.lblNOME)
        Me.UiGroupBox2.Controls.Add(Me.txtNOME)
        Me.UiGroupBox2.Controls.Add(Me.lblRS)
        Me.UiGroupBox2.Controls.Add(Me.txtRS)
        Me.UiGroupBox2.Controls.Add(Me.lblCOMUNE)
        Me.UiGroupBox2.Controls.Add(Me.txtCOMUNE)
        Me.UiGroupBox2.Controls.Add(Me.lblPR)
        Me.UiGroupBox2.Controls.Add(Me.txtPR)
        Me.UiGroupBox2.Controls.Add(Me.lblCAP)
        Me.UiGroupBox2.Controls.Add(Me.txtCAP)
        Me.UiGroupBox2.Controls.Add(Me.lblINDIRIZZO)
        Me.UiGroupBox2.Controls.Add(Me.txtINDIRIZZO)
        Me.UiGroupBox2.Controls.Add(Me.lblTEL_FAX)
        Me.UiGroupBox2.Controls.Add(Me.txtTEL_FAX)
        Me.UiGroupBox2.Controls.Add(Me.lblEMAIL)
        Me.UiGroupBox2.Controls.Add(Me.txtEMAIL)
        Me.UiGroupBox2.Controls.Add(Me.lblCODICEATTIVITA)
        Me.UiGroupBox2.Controls.Add(Me.txtCODICEATTIVITA)
        Me.UiGroupBox2.Controls.Add(Me.lblCODICESEDE)
        Me.UiGroupBox2.Controls.Add(Me.txtCODICESEDE)
        Me.UiGroupBox2.Controls.Add(Me.lblRCF)
        Me.UiGroupBox2.Controls.Add(Me.txtRCF)
        Me.UiGroupBox2.Controls.Add(Me.lblRCODICECARICA)
        Me.UiGroupBox2.Controls.Add(Me.txtRCODICECARICA)
        Me.UiGroupBox2.Controls.Add(Me.lblRCOGNOME)
        Me.UiGroupBox2.Controls.Add(Me.txtRCOGNOME)
        Me.UiGroupBox2.Controls.Add(Me.lblRNOME)
        Me.UiGroupBox2.Controls.Add(Me.txtRNOME)
        Me.UiGroupBox2.Controls.Add(Me.lblRCFRS)
        Me.UiGroupBox2.Controls.Add(Me.txtRCFRS)
        Me.UiGroupBox2.Controls.Add(Me.lblINTCF)
        Me.UiGroupBox2.Controls.Add(Me.txtINTCF)
        Me.UiGroupBox2.Location = New System.Drawing.Point(12, 218)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(716, 312)
        Me.UiGroupBox2.TabIndex = 2
        Me.UiGroupBox2.Text = "Dati dell'azienda"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'chkPersona
        '
        Me.chkPersona.Location = New System.Drawing.Point(10, 46)
        Me.chkPersona.Name = "chkPersona"
        Me.chkPersona.Size = New System.Drawing.Size(200, 18)
        Me.chkPersona.TabIndex = 0
        Me.chkPersona.Text = "Persona fisica"
        Me.chkPersona.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblCF
        '
        Me.lblCF.AutoSize = True
        Me.lblCF.Location = New System.Drawing.Point(10, 23)
        Me.lblCF.Name = "lblCF"
        Me.lblCF.Size = New System.Drawing.Size(110, 13)
        Me.lblCF.TabIndex = 1
        Me.lblCF.Text = "Codice fiscale"
        '
        'txtCF
        '
        Me.txtCF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCF.Location = New System.Drawing.Point(125, 20)
        Me.txtCF.MaxLength = 16
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Size = New System.Drawing.Size(220, 20)
        Me.txtCF.TabIndex = 2
        Me.txtCF.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblCOGNOME
        '
        Me.lblCOGNOME.AutoSize = True
        Me.lblCOGNOME.Location = New System.Drawing.Point(10, 75)
        Me.lblCOGNOME.Name = "lblCOGNOME"
        Me.lblCOGNOME.Size = New System.Drawing.Size(110, 13)
        Me.lblCOGNOME.TabIndex = 3
        Me.lblCOGNOME.Text = "Cognome"
        '
        'txtCOGNOME
        '
        Me.txtCOGNOME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCOGNOME.Location = New System.Drawing.Point(125, 72)
        Me.txtCOGNOME.MaxLength = 60
        Me.txtCOGNOME.Name = "txtCOGNOME"
        Me.txtCOGNOME.Size = New System.Drawing.Size(220, 20)
        Me.txtCOGNOME.TabIndex = 4
        Me.txtCOGNOME.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblNOME
        '
        Me.lblNOME.AutoSize = True
        Me.lblNOME.Location = New System.Drawing.Point(370, 75)
        Me.lblNOME.Name = "lblNOME"
        Me.lblNOME.Size = New System.Drawing.Size(110, 13)
        Me.lblNOME.TabIndex = 5
        Me.lblNOME.Text = "Nome"
        '
        'txtNOME
        '
        Me.txtNOME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNOME.Location = New System.Drawing.Point(485, 72)
        Me.txtNOME.MaxLength = 60
        Me.txtNOME.Name = "txtNOME"
        Me.txtNOME.Size = New System.Drawing.Size(220, 20)
        Me.txtNOME.TabIndex = 6
        Me.txtNOME.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblRS
        '
        Me.lblRS.AutoSize = True
        Me.lblRS.Location = New System.Drawing.Point(10, 101)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(110, 13)
        Me.lblRS.TabIndex = 7
        Me.lblRS.Text = "Denominazione"
        '
        'txtRS
        '
        Me.txtRS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRS.Location = New System.Drawing.Point(125, 98)
        Me.txtRS.MaxLength = 255
        Me.txtRS.Name = "txtRS"
        Me.txtRS.Size = New System.Drawing.Size(220, 20)
        Me.txtRS.TabIndex = 8
        Me.txtRS.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblCOMUNE
        '
        Me.lblCOMUNE.AutoSize = True
        Me.lblCOMUNE.Location = New System.Drawing.Point(10, 127)
        Me.lblCOMUNE.Name = "lblCOMUNE"
        Me.lblCOMUNE.Size = New System.Drawing.Size(110, 13)
        Me.lblCOMUNE.TabIndex = 9
        Me.lblCOMUNE.Text = "Comune"
        '
        'txtCOMUNE
        '
        Me.txtCOMUNE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCOMUNE.Location = New System.Drawing.Point(125, 124)
        Me.txtCOMUNE.MaxLength = 60
        Me.txtCOMUNE.Name = "txtCOMUNE"
        Me.txtCOMUNE.Size = New System.Drawing.Size(220, 20)
        Me.txtCOMUNE.TabIndex = 10
        Me.txtCOMUNE.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblPR
        '
        Me.lblPR.AutoSize = True
        Me.lblPR.Location = New System.Drawing.Point(370, 127)
        Me.lblPR.Name = "lblPR"
        Me.lblPR.Size = New System.Drawing.Size(110, 13)
        Me.lblPR.TabIndex = 11
        Me.lblPR.Text = "Provincia"
        '
        'txtPR
        '
        Me.txtPR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPR.Location = New System.Drawing.Point(485, 124)
        Me.txtPR.MaxLength = 2
        Me.txtPR.Name = "txtPR"
        Me.txtPR.Size = New System.Drawing.Size(220, 20)
        Me.txtPR.TabIndex = 12
        Me.txtPR.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblCAP
        '
        Me.lblCAP.AutoSize = True
        Me.lblCAP.Location = New System.Drawing.Point(10, 153)
        Me.lblCAP.Name = "lblCAP"
        Me.lblCAP.Size = New System.Drawing.Size(110, 13)
        Me.lblCAP.TabIndex = 13
        Me.lblCAP.Text = "CAP"
        '
        'txtCAP
        '
        Me.txtCAP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCAP.Location = New System.Drawing.Point(125, 150)
        Me.txtCAP.MaxLength = 5
        Me.txtCAP.Name = "txtCAP"
        Me.txtCAP.Size = New System.Drawing.Size(220, 20)
        Me.txtCAP.TabIndex = 14
        Me.txtCAP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblINDIRIZZO
        '
        Me.lblINDIRIZZO.AutoSize = True
        Me.lblINDIRIZZO.Location = New System.Drawing.Point(370, 153)
        Me.lblINDIRIZZO.Name = "lblINDIRIZZO"
        Me.lblINDIRIZZO.Size = New System.Drawing.Size(110, 13)
        Me.lblINDIRIZZO.TabIndex = 15
        Me.lblINDIRIZZO.Text = "Indirizzo"
        '
        'txtINDIRIZZO
        '
        Me.txtINDIRIZZO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtINDIRIZZO.Location = New System.Drawing.Point(485, 150)
        Me.txtINDIRIZZO.MaxLength = 255
        Me.txtINDIRIZZO.Name = "txtINDIRIZZO"
        Me.txtINDIRIZZO.Size = New System.Drawing.Size(220, 20)
        Me.txtINDIRIZZO.TabIndex = 16
        Me.txtINDIRIZZO.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblTEL_FAX
        '
        Me.lblTEL_FAX.AutoSize = True
        Me.lblTEL_FAX.Location = New System.Drawing.Point(10, 179)
        Me.lblTEL_FAX.Name = "lblTEL_FAX"
        Me.lblTEL_FAX.Size = New System.Drawing.Size(110, 13)
        Me.lblTEL_FAX.TabIndex = 17
        Me.lblTEL_FAX.Text = "Telefono o fax"
        '
        'txtTEL_FAX
        '
        Me.txtTEL_FAX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTEL_FAX.Location = New System.Drawing.Point(125, 176)
        Me.txtTEL_FAX.MaxLength = 20
        Me.txtTEL_FAX.Name = "txtTEL_FAX"
        Me.txtTEL_FAX.Size = New System.Drawing.Size(220, 20)
        Me.txtTEL_FAX.TabIndex = 18
        Me.txtTEL_FAX.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblEMAIL
        '
        Me.lblEMAIL.AutoSize = True
        Me.lblEMAIL.Location = New System.Drawing.Point(370, 179)
        Me.lblEMAIL.Name = "lblEMAIL"
        Me.lblEMAIL.Size = New System.Drawing.Size(110, 13)
        Me.lblEMAIL.TabIndex = 19
        Me.lblEMAIL.Text = "E-mail"
        '
        'txtEMAIL
        '
        Me.txtEMAIL.Location = New System.Drawing.Point(485, 176)
        Me.txtEMAIL.MaxLength = 100
        Me.txtEMAIL.Name = "txtEMAIL"
        Me.txtEMAIL.Size = New System.Drawing.Size(220, 20)
        Me.txtEMAIL.TabIndex = 20
        Me.txtEMAIL.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblCODICEATTIVITA
        '
        Me.lblCODICEATTIVITA.AutoSize = True
        Me.lblCODICEATTIVITA.Location = New System.Drawing.Point(10, 205)
        Me.lblCODICEATTIVITA.Name = "lblCODICEATTIVITA"
        Me.lblCODICEATTIVITA.Size = New System.Drawing.Size(110, 13)
        Me.lblCODICEATTIVITA.TabIndex = 21
        Me.lblCODICEATTIVITA.Text = "Codice attività"
        '
        'txtCODICEATTIVITA
        '
        Me.txtCODICEATTIVITA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCODICEATTIVITA.Location = New System.Drawing.Point(125, 202)
        Me.txtCODICEATTIVITA.MaxLength = 6
        Me.txtCODICEATTIVITA.Name = "txtCODICEATTIVITA"
        Me.txtCODICEATTIVITA.Size = New System.Drawing.Size(220, 20)
        Me.txtCODICEATTIVITA.TabIndex = 22
        Me.txtCODICEATTIVITA.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblCODICESEDE
        '
        Me.lblCODICESEDE.AutoSize = True
        Me.lblCODICESEDE.Location = New System.Drawing.Point(370, 205)
        Me.lblCODICESEDE.Name = "lblCODICESEDE"
        Me.lblCODICESEDE.Size = New System.Drawing.Size(110, 13)
        Me.lblCODICESEDE.TabIndex = 23
        Me.lblCODICESEDE.Text = "Codice sede"
        '
        'txtCODICESEDE
        '
        Me.txtCODICESEDE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCODICESEDE.Location = New System.Drawing.Point(485, 202)
        Me.txtCODICESEDE.MaxLength = 3
        Me.txtCODICESEDE.Name = "txtCODICESEDE"
        Me.txtCODICESEDE.Size = New System.Drawing.Size(220, 20)
        Me.txtCODICESEDE.TabIndex = 24
        Me.txtCODICESEDE.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblRCF
        '
        Me.lblRCF.AutoSize = True
        Me.lblRCF.Location = New System.Drawing.Point(10, 231)
        Me.lblRCF.Name = "lblRCF"
        Me.lblRCF.Size = New System.Drawing.Size(110, 13)
        Me.lblRCF.TabIndex = 25
        Me.lblRCF.Text = "C.F. rappresentante"
        '
        'txtRCF
        '
        Me.txtRCF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRCF.Location = New System.Drawing.Point(125, 228)
        Me.txtRCF.MaxLength = 16
        Me.txtRCF.Name = "txtRCF"
        Me.txtRCF.Size = New System.Drawing.Size(220, 20)
        Me.txtRCF.TabIndex = 26
        Me.txtRCF.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblRCODICECARICA
        '
        Me.lblRCODICECARICA.AutoSize = True
        Me.lblRCODICECARICA.Location = New System.Drawing.Point(370, 231)
        Me.lblRCODICECARICA.Name = "lblRCODICECARICA"
        Me.lblRCODICECARICA.Size = New System.Drawing.Size(110, 13)
        Me.lblRCODICECARICA.TabIndex = 27
        Me.lblRCODICECARICA.Text = "Codice carica"
        '
        'txtRCODICECARICA
        '
        Me.txtRCODICECARICA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRCODICECARICA.Location = New System.Drawing.Point(485, 228)
        Me.txtRCODICECARICA.MaxLength = 2
        Me.txtRCODICECARICA.Name = "txtRCODICECARICA"
        Me.txtRCODICECARICA.Size = New System.Drawing.Size(220, 20)
        Me.txtRCODICECARICA.TabIndex = 28
        Me.txtRCODICECARICA.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblRCOGNOME
        '
        Me.lblRCOGNOME.AutoSize = True
        Me.lblRCOGNOME.Location = New System.Drawing.Point(10, 257)
        Me.lblRCOGNOME.Name = "lblRCOGNOME"
        Me.lblRCOGNOME.Size = New System.Drawing.Size(110, 13)
        Me.lblRCOGNOME.TabIndex = 29
        Me.lblRCOGNOME.Text = "Cognome rappr."
        '
        'txtRCOGNOME
        '
        Me.txtRCOGNOME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRCOGNOME.Location = New System.Drawing.Point(125, 254)
        Me.txtRCOGNOME.MaxLength = 60
        Me.txtRCOGNOME.Name = "txtRCOGNOME"
        Me.txtRCOGNOME.Size = New System.Drawing.Size(220, 20)
        Me.txtRCOGNOME.TabIndex = 30
        Me.txtRCOGNOME.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblRNOME
        '
        Me.lblRNOME.AutoSize = True
        Me.lblRNOME.Location = New System.Drawing.Point(370, 257)
        Me.lblRNOME.Name = "lblRNOME"
        Me.lblRNOME.Size = New System.Drawing.Size(110, 13)
        Me.lblRNOME.TabIndex = 31
        Me.lblRNOME.Text = "Nome rappr."
        '
        'txtRNOME
        '
        Me.txtRNOME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRNOME.Location = New System.Drawing.Point(485, 254)
        Me.txtRNOME.MaxLength = 60
        Me.txtRNOME.Name = "txtRNOME"
        Me.txtRNOME.Size = New System.Drawing.Size(220, 20)
        Me.txtRNOME.TabIndex = 32
        Me.txtRNOME.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblRCFRS
        '
        Me.lblRCFRS.AutoSize = True
        Me.lblRCFRS.Location = New System.Drawing.Point(10, 283)
        Me.lblRCFRS.Name = "lblRCFRS"
        Me.lblRCFRS.Size = New System.Drawing.Size(110, 13)
        Me.lblRCFRS.TabIndex = 33
        Me.lblRCFRS.Text = "C.F. società rappr."
        '
        'txtRCFRS
        '
        Me.txtRCFRS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRCFRS.Location = New System.Drawing.Point(125, 280)
        Me.txtRCFRS.MaxLength = 16
        Me.txtRCFRS.Name = "txtRCFRS"
        Me.txtRCFRS.Size = New System.Drawing.Size(220, 20)
        Me.txtRCFRS.TabIndex = 34
        Me.txtRCFRS.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblINTCF
        '
        Me.lblINTCF.AutoSize = True
        Me.lblINTCF.Location = New System.Drawing.Point(370, 283)
        Me.lblINTCF.Name = "lblINTCF"
        Me.lblINTCF.Size = New System.Drawing.Size(110, 13)
        Me.lblINTCF.TabIndex = 35
        Me.lblINTCF.Text = "C.F. intermediario"
        '
        'txtINTCF
        '
        Me.txtINTCF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtINTCF.Location = New System.Drawing.Point(485, 280)
        Me.txtINTCF.MaxLength = 16
        Me.txtINTCF.Name = "txtINTCF"
        Me.txtINTCF.Size = New System.Drawing.Size(220, 20)
        Me.txtINTCF.TabIndex = 36
        Me.txtINTCF.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'cmdNuova
        '
        Me.cmdNuova.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNuova.Location = New System.Drawing.Point(12, 542)
        Me.cmdNuova.Name = "cmdNuova"
        Me.cmdNuova.Size = New System.Drawing.Size(98, 32)
        Me.cmdNuova.TabIndex = 3
        Me.cmdNuova.Text = "Nuova"
        Me.cmdNuova.ToolTipText = "Nuova azienda"
        Me.cmdNuova.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdModifica
        '
        Me.cmdModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdModifica.Location = New System.Drawing.Point(114, 542)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(98, 32)
        Me.cmdModifica.TabIndex = 4
        Me.cmdModifica.Text = "Modifica"
        Me.cmdModifica.ToolTipText = "Mostra i dati dell'azienda selezionata"
        Me.cmdModifica.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdSalva
        '
        Me.cmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva.Location = New System.Drawing.Point(216, 542)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(98, 32)
        Me.cmdSalva.TabIndex = 5
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.ToolTipText = "Salva i dati dell'azienda"
        Me.cmdSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdModelli
        '
        Me.cmdModelli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdModelli.Location = New System.Drawing.Point(318, 542)
        Me.cmdModelli.Name = "cmdModelli"
        Me.cmdModelli.Size = New System.Drawing.Size(98, 32)
        Me.cmdModelli.TabIndex = 6
        Me.cmdModelli.Text = "Modelli"
        Me.cmdModelli.ToolTipText = "Apre i modelli dell'azienda selezionata"
        Me.cmdModelli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdImportaFile
        '
        Me.cmdImportaFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdImportaFile.Location = New System.Drawing.Point(420, 542)
        Me.cmdImportaFile.Name = "cmdImportaFile"
        Me.cmdImportaFile.Size = New System.Drawing.Size(98, 32)
        Me.cmdImportaFile.TabIndex = 7
        Me.cmdImportaFile.Text = "Importa file"
        Me.cmdImportaFile.ToolTipText = "Importa un file telematico"
        Me.cmdImportaFile.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdImportaAbaco
        '
        Me.cmdImportaAbaco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdImportaAbaco.Location = New System.Drawing.Point(522, 542)
        Me.cmdImportaAbaco.Name = "cmdImportaAbaco"
        Me.cmdImportaAbaco.Size = New System.Drawing.Size(98, 32)
        Me.cmdImportaAbaco.TabIndex = 8
        Me.cmdImportaAbaco.Text = "Importa Abaco"
        Me.cmdImportaAbaco.ToolTipText = "Importa aziende da Abaco Enterprise"
        Me.cmdImportaAbaco.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'cmdInvioTelematico
        '
        Me.cmdInvioTelematico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdInvioTelematico.Location = New System.Drawing.Point(624, 542)
        Me.cmdInvioTelematico.Name = "cmdInvioTelematico"
        Me.cmdInvioTelematico.Size = New System.Drawing.Size(98, 32)
        Me.cmdInvioTelematico.TabIndex = 9
        Me.cmdInvioTelematico.Text = "File telematico"
        Me.cmdInvioTelematico.ToolTipText = "Crea il file telematico"
        Me.cmdInvioTelematico.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'frmInputAzienda
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(740, 586)
        Me.Controls.Add(Me.cmdNuova)
        Me.Controls.Add(Me.cmdModifica)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.cmdModelli)
        Me.Controls.Add(Me.cmdImportaFile)
        Me.Controls.Add(Me.cmdImportaAbaco)
        Me.Controls.Add(Me.cmdInvioTelematico)
        Me.Controls.Add(Me.UiGroupBox2)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.MaximizeBox = False
        Me.Name = "frmInputAzienda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CU2015 - Aziende"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.rptcListaAziende, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents rptcListaAziende As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkPersona As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents lblCF As System.Windows.Forms.Label
    Friend WithEvents txtCF As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblCOGNOME As System.Windows.Forms.Label
    Friend WithEvents txtCOGNOME As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblNOME As System.Windows.Forms.Label
    Friend WithEvents txtNOME As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRS As System.Windows.Forms.Label
    Friend WithEvents txtRS As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblCOMUNE As System.Windows.Forms.Label
    Friend WithEvents txtCOMUNE As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblPR As System.Windows.Forms.Label
    Friend WithEvents txtPR As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblCAP As System.Windows.Forms.Label
    Friend WithEvents txtCAP As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblINDIRIZZO As System.Windows.Forms.Label
    Friend WithEvents txtINDIRIZZO As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblTEL_FAX As System.Windows.Forms.Label
    Friend WithEvents txtTEL_FAX As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblEMAIL As System.Windows.Forms.Label
    Friend WithEvents txtEMAIL As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblCODICEATTIVITA As System.Windows.Forms.Label
    Friend WithEvents txtCODICEATTIVITA As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblCODICESEDE As System.Windows.Forms.Label
    Friend WithEvents txtCODICESEDE As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRCF As System.Windows.Forms.Label
    Friend WithEvents txtRCF As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRCODICECARICA As System.Windows.Forms.Label
    Friend WithEvents txtRCODICECARICA As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRCOGNOME As System.Windows.Forms.Label
    Friend WithEvents txtRCOGNOME As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRNOME As System.Windows.Forms.Label
    Friend WithEvents txtRNOME As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRCFRS As System.Windows.Forms.Label
    Friend WithEvents txtRCFRS As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblINTCF As System.Windows.Forms.Label
    Friend WithEvents txtINTCF As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents cmdNuova As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdModifica As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdModelli As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdImportaFile As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdImportaAbaco As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdInvioTelematico As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class

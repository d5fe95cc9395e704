Partial Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim UiComboBoxItem8 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem9 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem10 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem4 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem5 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem6 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem11 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem12 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem13 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Label267.Size = New System.Drawing.Size(157, 33)
        Label267.TabIndex = 3
        Label267.Text = "Protocollo cert.. da sostituire/annullare:"
        optTipoInvio_2.AutoSize = True
        optTipoInvio_2.Location = New System.Drawing.Point(6, 42)
        optTipoInvio_2.Name = "optTipoInvio_2"
        optTipoInvio_2.Size = New System.Drawing.Size(158, 17)
        optTipoInvio_2.TabIndex = 2
        optTipoInvio_2.Text = "Certificazioni di Annullamento"
        optTipoInvio_2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        optTipoInvio_1.Location = New System.Drawing.Point(6, 19)
        optTipoInvio_1.Name = "optTipoInvio_1"
        optTipoInvio_1.Size = New System.Drawing.Size(151, 17)
        optTipoInvio_1.TabIndex = 1
        optTipoInvio_1.Text = "Certificazioni di Sostituzione"
        optTipoInvio_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        UiGroupBox38.BackColor = System.Drawing.Color.Transparent
        UiGroupBox38.Controls.Add(Me.Label265)
        UiGroupBox38.Controls.Add(Me.txtORDINEINTERNO)
        UiGroupBox38.Controls.Add(Me.cmdQuadroH)
        UiGroupBox38.Controls.Add(Me.cmdQuadroG)
        UiGroupBox38.Controls.Add(Me.chkQuadroH)
        UiGroupBox38.Controls.Add(Me.chkQuadroG)
        UiGroupBox38.Location = New System.Drawing.Point(11, 449)
        UiGroupBox38.Name = "UiGroupBox38"
        UiGroupBox38.Size = New System.Drawing.Size(846, 105)
        UiGroupBox38.TabIndex = 3
        UiGroupBox38.Text = "QUADRI COMPILATI"
        UiGroupBox38.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Label265.Location = New System.Drawing.Point(550, 38)
        Label265.Name = "Label265"
        Label265.Size = New System.Drawing.Size(290, 31)
        Label265.TabIndex = 4
        Label265.Text = "Raggruppamento (campo facoltativo ad uso interno utilizzabile per l'ordinamento d" & _
            "ella stampa dei percipienti)"
        txtORDINEINTERNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtORDINEINTERNO.Location = New System.Drawing.Point(553, 72)
        txtORDINEINTERNO.MaxLength = 100
        txtORDINEINTERNO.Multiline = True
        txtORDINEINTERNO.Name = "txtORDINEINTERNO"
        txtORDINEINTERNO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtORDINEINTERNO.Size = New System.Drawing.Size(287, 27)
        txtORDINEINTERNO.TabIndex = 5
        txtORDINEINTERNO.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        cmdQuadroH.Enabled = False
        cmdQuadroH.Location = New System.Drawing.Point(282, 62)
        cmdQuadroH.Name = "cmdQuadroH"
        cmdQuadroH.Size = New System.Drawing.Size(244, 21)
        cmdQuadroH.TabIndex = 4
        cmdQuadroH.Text = "Vai al quadro Lav. Aut. Provv. e Redd. Div. >>"
        cmdQuadroH.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        cmdQuadroG.Enabled = False
        cmdQuadroG.Location = New System.Drawing.Point(282, 19)
        cmdQuadroG.Name = "cmdQuadroG"
        cmdQuadroG.Size = New System.Drawing.Size(244, 21)
        cmdQuadroG.TabIndex = 3
        cmdQuadroG.Text = "Vai al quadro Lav.Dip. e Ass. >>"
        cmdQuadroG.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        chkQuadroH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkQuadroH.Location = New System.Drawing.Point(9, 61)
        chkQuadroH.Name = "chkQuadroH"
        chkQuadroH.Size = New System.Drawing.Size(267, 20)
        chkQuadroH.TabIndex = 1
        chkQuadroH.Text = "Lavoro Autonomo Provvigioni e Redditi Diversi"
        chkQuadroH.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        chkQuadroG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkQuadroG.Location = New System.Drawing.Point(9, 19)
        chkQuadroG.Name = "chkQuadroG"
        chkQuadroG.Size = New System.Drawing.Size(267, 20)
        chkQuadroG.TabIndex = 0
        chkQuadroG.Text = "Lavoro Dipendente, Assimilati ed Assistenza Fiscale"
        chkQuadroG.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        UiGroupBox5.BackColor = System.Drawing.Color.Transparent
        UiGroupBox5.Controls.Add(Me.Label20)
        UiGroupBox5.Controls.Add(Me.cmbECODICESTATO)
        UiGroupBox5.Controls.Add(Me.Label19)
        UiGroupBox5.Controls.Add(Me.Label18)
        UiGroupBox5.Controls.Add(Me.txtEINDIRIZZO)
        UiGroupBox5.Controls.Add(Me.txtELOCALITA)
        UiGroupBox5.Controls.Add(Me.Label17)
        UiGroupBox5.Controls.Add(Me.txtECF)
        UiGroupBox5.Location = New System.Drawing.Point(11, 336)
        UiGroupBox5.Name = "UiGroupBox5"
        UiGroupBox5.Size = New System.Drawing.Size(670, 107)
        UiGroupBox5.TabIndex = 2
        UiGroupBox5.Text = "RISERVATO AI PERCIPIENTI ESTERI"
        UiGroupBox5.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(376, 55)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(121, 13)
        Label20.TabIndex = 6
        Label20.Text = "43 - Codice Stato estero"
        cmbECODICESTATO.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        cmbECODICESTATO.Location = New System.Drawing.Point(376, 71)
        cmbECODICESTATO.Name = "cmbECODICESTATO"
        cmbECODICESTATO.Size = New System.Drawing.Size(207, 20)
        cmbECODICESTATO.TabIndex = 7
        cmbECODICESTATO.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(6, 55)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(121, 13)
        Label19.TabIndex = 4
        Label19.Text = "42 - Via e numero civico"
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(219, 16)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(156, 13)
        Label18.TabIndex = 2
        Label18.Text = "41 - Località di residenza estera"
        txtEINDIRIZZO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtEINDIRIZZO.Location = New System.Drawing.Point(6, 71)
        txtEINDIRIZZO.MaxLength = 40
        txtEINDIRIZZO.Name = "txtEINDIRIZZO"
        txtEINDIRIZZO.Size = New System.Drawing.Size(364, 20)
        txtEINDIRIZZO.TabIndex = 5
        txtEINDIRIZZO.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        txtELOCALITA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtELOCALITA.Location = New System.Drawing.Point(219, 32)
        txtELOCALITA.MaxLength = 40
        txtELOCALITA.Name = "txtELOCALITA"
        txtELOCALITA.Size = New System.Drawing.Size(364, 20)
        txtELOCALITA.TabIndex = 3
        txtELOCALITA.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(6, 16)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(207, 13)
        Label17.TabIndex = 0
        Label17.Text = "40 - Codice di identificazione fiscale estero"
        txtECF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtECF.Location = New System.Drawing.Point(6, 32)
        txtECF.MaxLength = 16
        txtECF.Name = "txtECF"
        txtECF.Size = New System.Drawing.Size(160, 20)
        txtECF.TabIndex = 1
        txtECF.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        UiGroupBox4.BackColor = System.Drawing.Color.Transparent
        UiGroupBox4.Controls.Add(Me.Label14)
        UiGroupBox4.Controls.Add(Me.txtRCF)
        UiGroupBox4.Location = New System.Drawing.Point(11, 266)
        UiGroupBox4.Name = "UiGroupBox4"
        UiGroupBox4.Size = New System.Drawing.Size(670, 64)
        UiGroupBox4.TabIndex = 1
        UiGroupBox4.Text = "DATI RELATIVI AL RAPPRESENTANTE"
        UiGroupBox4.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(6, 16)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(97, 13)
        Label14.TabIndex = 0
        Label14.Text = "30 - Codice Fiscale"
        txtRCF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtRCF.Location = New System.Drawing.Point(6, 32)
        txtRCF.MaxLength = 16
        txtRCF.Name = "txtRCF"
        txtRCF.Size = New System.Drawing.Size(160, 20)
        txtRCF.TabIndex = 1
        txtRCF.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        UiGroupBox3.BackColor = System.Drawing.Color.Transparent
        UiGroupBox3.Controls.Add(Me.cmbCASIDIESCLUSIONE)
        UiGroupBox3.Controls.Add(Me.Label258)
        UiGroupBox3.Controls.Add(Me.UiGroupBox2)
        UiGroupBox3.Controls.Add(Me.UiGroupBox1)
        UiGroupBox3.Controls.Add(Me.cmbEVENTIECCEZ)
        UiGroupBox3.Controls.Add(Me.Label7)
        UiGroupBox3.Controls.Add(Me.cmbCATECORIEPARTICOLARI)
        UiGroupBox3.Controls.Add(Me.Label6)
        UiGroupBox3.Controls.Add(Me.Label5)
        UiGroupBox3.Controls.Add(Me.txtPRNASCITA)
        UiGroupBox3.Controls.Add(Me.Label4)
        UiGroupBox3.Controls.Add(Me.txtCOMUNENASCITA)
        UiGroupBox3.Controls.Add(Me.Label3)
        UiGroupBox3.Controls.Add(Me.txtDATANASCITA)
        UiGroupBox3.Controls.Add(Me.cmbSESSO)
        UiGroupBox3.Controls.Add(Me.Label2)
        UiGroupBox3.Controls.Add(Me.txtNOME)
        UiGroupBox3.Controls.Add(Me.Label1)
        UiGroupBox3.Controls.Add(Me.Label12)
        UiGroupBox3.Controls.Add(Me.txtCOGNOME)
        UiGroupBox3.Controls.Add(Me.txtCF)
        UiGroupBox3.Controls.Add(Me.Label9)
        UiGroupBox3.Location = New System.Drawing.Point(11, 15)
        UiGroupBox3.Name = "UiGroupBox3"
        UiGroupBox3.Size = New System.Drawing.Size(846, 245)
        UiGroupBox3.TabIndex = 0
        UiGroupBox3.Text = "DATI RELATIVI AL DIPENDENTE, PENSIONATO O ALTRO PERCETTORE DELLE SOMME"
        UiGroupBox3.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        cmbCASIDIESCLUSIONE.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem8.FormatStyle.Alpha = 0
        UiComboBoxItem8.IsSeparator = False
        UiComboBoxItem8.Text = ""
        UiComboBoxItem8.Value = ""
        UiComboBoxItem9.FormatStyle.Alpha = 0
        UiComboBoxItem9.IsSeparator = False
        UiComboBoxItem9.Text = "1"
        UiComboBoxItem9.Value = "1"
        UiComboBoxItem10.FormatStyle.Alpha = 0
        UiComboBoxItem10.IsSeparator = False
        UiComboBoxItem10.Text = "2"
        UiComboBoxItem10.Value = "2"
        cmbCASIDIESCLUSIONE.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem8, UiComboBoxItem9, UiComboBoxItem10})
        cmbCASIDIESCLUSIONE.Location = New System.Drawing.Point(727, 71)
        cmbCASIDIESCLUSIONE.Name = "cmbCASIDIESCLUSIONE"
        cmbCASIDIESCLUSIONE.Size = New System.Drawing.Size(49, 20)
        cmbCASIDIESCLUSIONE.TabIndex = 21
        cmbCASIDIESCLUSIONE.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Label258.Location = New System.Drawing.Point(700, 42)
        Label258.Name = "Label258"
        Label258.Size = New System.Drawing.Size(118, 26)
        Label258.TabIndex = 20
        Label258.Text = "10 - Casi di esclusione della precompilata"
        UiGroupBox2.Controls.Add(Me.Label13)
        UiGroupBox2.Controls.Add(Me.txtCODICECOMUNE2015)
        UiGroupBox2.Controls.Add(Me.Label15)
        UiGroupBox2.Controls.Add(Me.txtPR2015)
        UiGroupBox2.Controls.Add(Me.Label16)
        UiGroupBox2.Controls.Add(Me.txtCOMUNE2015)
        UiGroupBox2.Location = New System.Drawing.Point(9, 167)
        UiGroupBox2.Name = "UiGroupBox2"
        UiGroupBox2.Size = New System.Drawing.Size(685, 64)
        UiGroupBox2.TabIndex = 19
        UiGroupBox2.Text = "DOMICILIO FISCALE ALL’ 1/1/2015"
        UiGroupBox2.TextAlignment = Janus.Windows.EditControls.TextAlignment.Center
        UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(441, 16)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(103, 13)
        Label13.TabIndex = 4
        Label13.Text = "25 - Codice Comune"
        txtCODICECOMUNE2015.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCODICECOMUNE2015.Location = New System.Drawing.Point(444, 32)
        txtCODICECOMUNE2015.MaxLength = 4
        txtCODICECOMUNE2015.Name = "txtCODICECOMUNE2015"
        txtCODICECOMUNE2015.Size = New System.Drawing.Size(73, 20)
        txtCODICECOMUNE2015.TabIndex = 5
        txtCODICECOMUNE2015.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        txtCODICECOMUNE2015.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(362, 16)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(72, 13)
        Label15.TabIndex = 2
        Label15.Text = "24 - Provincia"
        txtPR2015.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtPR2015.Location = New System.Drawing.Point(362, 32)
        txtPR2015.MaxLength = 2
        txtPR2015.Name = "txtPR2015"
        txtPR2015.Size = New System.Drawing.Size(73, 20)
        txtPR2015.TabIndex = 3
        txtPR2015.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        txtPR2015.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(6, 16)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(67, 13)
        Label16.TabIndex = 0
        Label16.Text = "23 - Comune"
        txtCOMUNE2015.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCOMUNE2015.Location = New System.Drawing.Point(6, 32)
        txtCOMUNE2015.MaxLength = 35
        txtCOMUNE2015.Name = "txtCOMUNE2015"
        txtCOMUNE2015.Size = New System.Drawing.Size(350, 20)
        txtCOMUNE2015.TabIndex = 1
        txtCOMUNE2015.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        UiGroupBox1.Controls.Add(Me.Label11)
        UiGroupBox1.Controls.Add(Me.txtCODICECOMUNE2014)
        UiGroupBox1.Controls.Add(Me.Label8)
        UiGroupBox1.Controls.Add(Me.txtPR2014)
        UiGroupBox1.Controls.Add(Me.Label10)
        UiGroupBox1.Controls.Add(Me.txtCOMUNE2014)
        UiGroupBox1.Location = New System.Drawing.Point(9, 97)
        UiGroupBox1.Name = "UiGroupBox1"
        UiGroupBox1.Size = New System.Drawing.Size(685, 64)
        UiGroupBox1.TabIndex = 18
        UiGroupBox1.Text = "DOMICILIO FISCALE ALL’ 1/1/2014"
        UiGroupBox1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Center
        UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(441, 16)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(103, 13)
        Label11.TabIndex = 4
        Label11.Text = "22 - Codice Comune"
        txtCODICECOMUNE2014.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCODICECOMUNE2014.Location = New System.Drawing.Point(444, 32)
        txtCODICECOMUNE2014.MaxLength = 4
        txtCODICECOMUNE2014.Name = "txtCODICECOMUNE2014"
        txtCODICECOMUNE2014.Size = New System.Drawing.Size(73, 20)
        txtCODICECOMUNE2014.TabIndex = 5
        txtCODICECOMUNE2014.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        txtCODICECOMUNE2014.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(362, 16)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(72, 13)
        Label8.TabIndex = 2
        Label8.Text = "21 - Provincia"
        txtPR2014.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtPR2014.Location = New System.Drawing.Point(362, 32)
        txtPR2014.MaxLength = 2
        txtPR2014.Name = "txtPR2014"
        txtPR2014.Size = New System.Drawing.Size(73, 20)
        txtPR2014.TabIndex = 3
        txtPR2014.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        txtPR2014.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(6, 16)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(67, 13)
        Label10.TabIndex = 0
        Label10.Text = "20 - Comune"
        txtCOMUNE2014.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCOMUNE2014.Location = New System.Drawing.Point(6, 32)
        txtCOMUNE2014.MaxLength = 35
        txtCOMUNE2014.Name = "txtCOMUNE2014"
        txtCOMUNE2014.Size = New System.Drawing.Size(350, 20)
        txtCOMUNE2014.TabIndex = 1
        txtCOMUNE2014.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        cmbEVENTIECCEZ.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem1.FormatStyle.Alpha = 0
        UiComboBoxItem1.IsSeparator = False
        UiComboBoxItem1.Text = ""
        UiComboBoxItem1.Value = ""
        UiComboBoxItem4.FormatStyle.Alpha = 0
        UiComboBoxItem4.IsSeparator = False
        UiComboBoxItem4.Text = "1"
        UiComboBoxItem4.Value = "1"
        UiComboBoxItem5.FormatStyle.Alpha = 0
        UiComboBoxItem5.IsSeparator = False
        UiComboBoxItem5.Text = "3"
        UiComboBoxItem5.Value = "3"
        UiComboBoxItem6.FormatStyle.Alpha = 0
        UiComboBoxItem6.IsSeparator = False
        UiComboBoxItem6.Text = "8"
        UiComboBoxItem6.Value = "8"
        cmbEVENTIECCEZ.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem1, UiComboBoxItem4, UiComboBoxItem5, UiComboBoxItem6})
        cmbEVENTIECCEZ.Location = New System.Drawing.Point(613, 71)
        cmbEVENTIECCEZ.Name = "cmbEVENTIECCEZ"
        cmbEVENTIECCEZ.Size = New System.Drawing.Size(49, 20)
        cmbEVENTIECCEZ.TabIndex = 17
        cmbEVENTIECCEZ.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(586, 55)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(108, 13)
        Label7.TabIndex = 16
        Label7.Text = "9 - Eventi eccezionali"
        cmbCATECORIEPARTICOLARI.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        cmbCATECORIEPARTICOLARI.Location = New System.Drawing.Point(471, 71)
        cmbCATECORIEPARTICOLARI.Name = "cmbCATECORIEPARTICOLARI"
        cmbCATECORIEPARTICOLARI.Size = New System.Drawing.Size(112, 20)
        cmbCATECORIEPARTICOLARI.TabIndex = 15
        cmbCATECORIEPARTICOLARI.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(468, 55)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(115, 13)
        Label6.TabIndex = 14
        Label6.Text = "8 - Categorie particolari"
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(392, 55)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(76, 13)
        Label5.TabIndex = 12
        Label5.Text = "7 - Prov. nasc."
        txtPRNASCITA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtPRNASCITA.Location = New System.Drawing.Point(392, 71)
        txtPRNASCITA.MaxLength = 2
        txtPRNASCITA.Name = "txtPRNASCITA"
        txtPRNASCITA.Size = New System.Drawing.Size(73, 20)
        txtPRNASCITA.TabIndex = 13
        txtPRNASCITA.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        txtPRNASCITA.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(202, 55)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(184, 13)
        Label4.TabIndex = 10
        Label4.Text = "6 - Comune (o Stato estero) di nascita"
        txtCOMUNENASCITA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCOMUNENASCITA.Location = New System.Drawing.Point(202, 71)
        txtCOMUNENASCITA.MaxLength = 35
        txtCOMUNENASCITA.Name = "txtCOMUNENASCITA"
        txtCOMUNENASCITA.Size = New System.Drawing.Size(184, 20)
        txtCOMUNENASCITA.TabIndex = 11
        txtCOMUNENASCITA.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(99, 55)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(93, 13)
        Label3.TabIndex = 8
        Label3.Text = "5 - Data di nascita"
        txtDATANASCITA.Location = New System.Drawing.Point(97, 71)
        txtDATANASCITA.Mask = "00/00/0000"
        txtDATANASCITA.MaxLength = 10
        txtDATANASCITA.Name = "txtDATANASCITA"
        txtDATANASCITA.Numeric = True
        txtDATANASCITA.Size = New System.Drawing.Size(99, 20)
        txtDATANASCITA.TabIndex = 9
        txtDATANASCITA.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        txtDATANASCITA.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        cmbSESSO.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem11.FormatStyle.Alpha = 0
        UiComboBoxItem11.IsSeparator = False
        UiComboBoxItem11.Text = ""
        UiComboBoxItem11.Value = ""
        UiComboBoxItem12.FormatStyle.Alpha = 0
        UiComboBoxItem12.IsSeparator = False
        UiComboBoxItem12.Text = "M"
        UiComboBoxItem12.Value = "M"
        UiComboBoxItem13.FormatStyle.Alpha = 0
        UiComboBoxItem13.IsSeparator = False
        UiComboBoxItem13.Text = "F"
        UiComboBoxItem13.Value = "F"
        cmbSESSO.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem11, UiComboBoxItem12, UiComboBoxItem13})
        cmbSESSO.Location = New System.Drawing.Point(9, 71)
        cmbSESSO.Name = "cmbSESSO"
        cmbSESSO.Size = New System.Drawing.Size(49, 20)
        cmbSESSO.TabIndex = 7
        cmbSESSO.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(6, 55)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(87, 13)
        Label2.TabIndex = 6
        Label2.Text = "4 - Sesso (M o F)"
        txtNOME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtNOME.Location = New System.Drawing.Point(418, 32)
        txtNOME.MaxLength = 20
        txtNOME.Name = "txtNOME"
        txtNOME.Size = New System.Drawing.Size(200, 20)
        txtNOME.TabIndex = 5
        txtNOME.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(415, 16)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(50, 13)
        Label1.TabIndex = 4
        Label1.Text = "3 - Nome"
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(6, 16)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(91, 13)
        Label12.TabIndex = 0
        Label12.Text = "1 - Codice Fiscale"
        txtCOGNOME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCOGNOME.Location = New System.Drawing.Point(172, 32)
        txtCOGNOME.MaxLength = 24
        txtCOGNOME.Name = "txtCOGNOME"
        txtCOGNOME.Size = New System.Drawing.Size(240, 20)
        txtCOGNOME.TabIndex = 3
        txtCOGNOME.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        txtCF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCF.Location = New System.Drawing.Point(6, 32)
        txtCF.MaxLength = 16
        txtCF.Name = "txtCF"
        txtCF.Size = New System.Drawing.Size(160, 20)
        txtCF.TabIndex = 1
        txtCF.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(169, 16)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(152, 13)
        Label9.TabIndex = 2
        Label9.Text = "2 - Cognome o Denominazione"
        tabG.Controls.Add(Me.UiTabG)
        tabG.Key = "tabG"
        tabG.Location = New System.Drawing.Point(1, 21)
        tabG.Name = "tabG"
        tabG.Size = New System.Drawing.Size(867, 585)
        tabG.TabStop = True
        tabG.Text = "Lavoro Dipendente, Assimilati ed Assistenza Fiscale"
        UiTabG.FirstTabOffset = 3
        UiTabG.Location = New System.Drawing.Point(3, 3)
        UiTabG.MultiLine = True
        UiTabG.Name = "UiTabG"
        UiTabG.Size = New System.Drawing.Size(863, 583)
        UiTabG.TabIndex = 0
        UiTabG.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6, Me.UiTabPage7, Me.UiTabPage8, Me.UiTabPage9})
        UiTabG.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        UiTabPage1.Controls.Add(Me.UiGroupBox41)
        UiTabPage1.Controls.Add(Me.UiGroupBox6)
        UiTabPage1.Key = "UiTabPage1"
        UiTabPage1.Location = New System.Drawing.Point(1, 39)
        UiTabPage1.Name = "UiTabPage1"
        UiTabPage1.Size = New System.Drawing.Size(861, 543)
        UiTabPage1.TabStop = True
        UiTabPage1.Text = "DATI FISCALI pag.1"
        UiGroupBox41.BackColor = System.Drawing.Color.Transparent
        UiGroupBox41.Controls.Add(Me.cmdEliminaModuloG)
        UiGroupBox41.Controls.Add(Me.cmdNuovoModuloG)
        UiGroupBox41.Controls.Add(Me.udNModuliG)
        UiGroupBox41.Location = New System.Drawing.Point(7, 3)
        UiGroupBox41.Name = "UiGroupBox41"
        UiGroupBox41.Size = New System.Drawing.Size(282, 50)
        UiGroupBox41.TabIndex = 2
        UiGroupBox41.Text = "Numero Modulo"
        UiGroupBox41.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        cmdEliminaModuloG.Location = New System.Drawing.Point(169, 18)
        cmdEliminaModuloG.Name = "cmdEliminaModuloG"
        cmdEliminaModuloG.Size = New System.Drawing.Size(91, 21)
        cmdEliminaModuloG.TabIndex = 4
        cmdEliminaModuloG.Text = "Elimina modulo"
        cmdEliminaModuloG.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        cmdNuovoModuloG.Location = New System.Drawing.Point(72, 18)
        cmdNuovoModuloG.Name = "cmdNuovoModuloG"
        cmdNuovoModuloG.Size = New System.Drawing.Size(91, 21)
        cmdNuovoModuloG.TabIndex = 3
        cmdNuovoModuloG.Text = "Aggiungi modulo"
        cmdNuovoModuloG.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        udNModuliG.Location = New System.Drawing.Point(13, 19)
        udNModuliG.Maximum = 1
        udNModuliG.Minimum = 1
        udNModuliG.Name = "udNModuliG"
        udNModuliG.Size = New System.Drawing.Size(53, 20)
        udNModuliG.TabIndex = 2
        udNModuliG.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        udNModuliG.Value = 1
        udNModuliG.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        UiGroupBox6.BackColor = System.Drawing.Color.Transparent
        UiGroupBox6.Controls.Add(Me.UiGroupBox10)
        UiGroupBox6.Controls.Add(Me.UiGroupBox9)
        UiGroupBox6.Controls.Add(Me.UiGroupBox7)
        UiGroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UiGroupBox6.Location = New System.Drawing.Point(7, 59)
        UiGroupBox6.Name = "UiGroupBox6"
        UiGroupBox6.Size = New System.Drawing.Size(846, 481)
        UiGroupBox6.TabIndex = 0
        UiGroupBox6.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        UiGroupBox6.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        UiGroupBox10.Controls.Add(Me.txtDB001038)
        UiGroupBox10.Controls.Add(Me.Label46)
        UiGroupBox10.Controls.Add(Me.txtDB001037)
        UiGroupBox10.Controls.Add(Me.Label47)
        UiGroupBox10.Controls.Add(Me.txtDB001036)
        UiGroupBox10.Controls.Add(Me.Label48)
        UiGroupBox10.Controls.Add(Me.txtDB001035)
        UiGroupBox10.Controls.Add(Me.Label49)
        UiGroupBox10.Controls.Add(Me.txtDB001034)
        UiGroupBox10.Controls.Add(Me.Label50)
        UiGroupBox10.Controls.Add(Me.txtDB001033)
        UiGroupBox10.Controls.Add(Me.Label51)
        UiGroupBox10.Controls.Add(Me.txtDB001032)
        UiGroupBox10.Controls.Add(Me.Label52)
        UiGroupBox10.Controls.Add(Me.txtDB001031)
        UiGroupBox10.Controls.Add(Me.Label53)
        UiGroupBox10.Location = New System.Drawing.Point(6, 301)
        UiGroupBox10.Name = "UiGroupBox10"
        UiGroupBox10.Size = New System.Drawing.Size(834, 135)
        UiGroupBox10.TabIndex = 2
        UiGroupBox10.Text = "ACCONTI 2014 DICHIARANTE"
        UiGroupBox10.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        txtDB001038.DecimalDigits = 2
        txtDB001038.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001038.Location = New System.Drawing.Point(322, 111)
        txtDB001038.Name = "txtDB001038"
        txtDB001038.Size = New System.Drawing.Size(149, 20)
        txtDB001038.TabIndex = 15
        txtDB001038.Text = "0,00"
        txtDB001038.Value = 0.0R
        txtDB001038.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        txtDB001038.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label46.BackColor = System.Drawing.Color.Transparent
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.Location = New System.Drawing.Point(319, 74)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(152, 34)
        Label46.TabIndex = 14
        Label46.Text = "38 - Acconti cedolare secca sospesi"
        Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001037.DecimalDigits = 2
        txtDB001037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001037.Location = New System.Drawing.Point(164, 111)
        txtDB001037.Name = "txtDB001037"
        txtDB001037.Size = New System.Drawing.Size(149, 20)
        txtDB001037.TabIndex = 13
        txtDB001037.Text = "0,00"
        txtDB001037.Value = 0.0R
        txtDB001037.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        txtDB001037.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.Location = New System.Drawing.Point(161, 74)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(152, 34)
        Label47.TabIndex = 12
        Label47.Text = "37 - Acconto addizionale comunale all’Irpef sospeso"
        Label47.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001036.DecimalDigits = 2
        txtDB001036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001036.Location = New System.Drawing.Point(9, 111)
        txtDB001036.Name = "txtDB001036"
        txtDB001036.Size = New System.Drawing.Size(149, 20)
        txtDB001036.TabIndex = 11
        txtDB001036.Text = "0,00"
        txtDB001036.Value = 0.0R
        txtDB001036.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        txtDB001036.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label48.BackColor = System.Drawing.Color.Transparent
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(6, 74)
    End Sub

End Class

Partial Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCU))
        Dim UiComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem2 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem3 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem4 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem5 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem6 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem7 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem8 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem9 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem10 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem11 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem12 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem13 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem14 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem15 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem16 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem17 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem18 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem19 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem20 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem21 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem22 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem23 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem24 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem25 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem26 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem27 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem28 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem29 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem30 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem31 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        txtDB001314.Value = 0R
        txtDB001314.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001314.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label183
        '
        Label183.BackColor = System.Drawing.Color.Transparent
        Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label183.Location = New System.Drawing.Point(161, 135)
        Label183.Name = "Label183"
        Label183.Size = New System.Drawing.Size(152, 27)
        Label183.TabIndex = 23
        Label183.Text = "314 - Imposta sostitutiva"
        Label183.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001313
        '
        txtDB001313.DecimalDigits = 2
        txtDB001313.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001313.Location = New System.Drawing.Point(9, 165)
        txtDB001313.Name = "txtDB001313"
        txtDB001313.Size = New System.Drawing.Size(149, 20)
        txtDB001313.TabIndex = 22
        txtDB001313.Text = "0,00"
        txtDB001313.Value = 0R
        txtDB001313.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001313.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label182
        '
        Label182.BackColor = System.Drawing.Color.Transparent
        Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label182.Location = New System.Drawing.Point(6, 135)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(152, 27)
        Label182.TabIndex = 21
        Label182.Text = "313 - Ritenute"
        Label182.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001312
        '
        txtDB001312.DecimalDigits = 2
        txtDB001312.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001312.Location = New System.Drawing.Point(629, 112)
        txtDB001312.Name = "txtDB001312"
        txtDB001312.Size = New System.Drawing.Size(149, 20)
        txtDB001312.TabIndex = 20
        txtDB001312.Text = "0,00"
        txtDB001312.Value = 0R
        txtDB001312.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001312.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label181
        '
        Label181.BackColor = System.Drawing.Color.Transparent
        Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label181.Location = New System.Drawing.Point(626, 82)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(152, 27)
        Label181.TabIndex = 19
        Label181.Text = "312 - Straordinario conguagliato"
        Label181.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001311
        '
        txtDB001311.DecimalDigits = 2
        txtDB001311.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001311.Location = New System.Drawing.Point(474, 112)
        txtDB001311.Name = "txtDB001311"
        txtDB001311.Size = New System.Drawing.Size(149, 20)
        txtDB001311.TabIndex = 18
        txtDB001311.Text = "0,00"
        txtDB001311.Value = 0R
        txtDB001311.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001311.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label180
        '
        Label180.BackColor = System.Drawing.Color.Transparent
        Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label180.Location = New System.Drawing.Point(471, 82)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(152, 27)
        Label180.TabIndex = 17
        Label180.Text = "311 - Reddito conguagliato già compreso nel punto 5"
        Label180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001310
        '
        txtDB001310.DecimalDigits = 2
        txtDB001310.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001310.Location = New System.Drawing.Point(319, 112)
        txtDB001310.Name = "txtDB001310"
        txtDB001310.Size = New System.Drawing.Size(149, 20)
        txtDB001310.TabIndex = 16
        txtDB001310.Text = "0,00"
        txtDB001310.Value = 0R
        txtDB001310.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001310.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label179
        '
        Label179.BackColor = System.Drawing.Color.Transparent
        Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label179.Location = New System.Drawing.Point(316, 82)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(152, 27)
        Label179.TabIndex = 15
        Label179.Text = "310 - Reddito conguagliato già compreso nel punto 4"
        Label179.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001309
        '
        txtDB001309.DecimalDigits = 2
        txtDB001309.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001309.Location = New System.Drawing.Point(164, 112)
        txtDB001309.Name = "txtDB001309"
        txtDB001309.Size = New System.Drawing.Size(149, 20)
        txtDB001309.TabIndex = 14
        txtDB001309.Text = "0,00"
        txtDB001309.Value = 0R
        txtDB001309.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001309.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label178
        '
        Label178.BackColor = System.Drawing.Color.Transparent
        Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label178.Location = New System.Drawing.Point(161, 82)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(152, 27)
        Label178.TabIndex = 13
        Label178.Text = "309 - Reddito conguagliato già compreso nel punto 3"
        Label178.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001308
        '
        txtDB001308.DecimalDigits = 2
        txtDB001308.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001308.Location = New System.Drawing.Point(9, 112)
        txtDB001308.Name = "txtDB001308"
        txtDB001308.Size = New System.Drawing.Size(149, 20)
        txtDB001308.TabIndex = 12
        txtDB001308.Text = "0,00"
        txtDB001308.Value = 0R
        txtDB001308.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001308.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label177
        '
        Label177.BackColor = System.Drawing.Color.Transparent
        Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label177.Location = New System.Drawing.Point(6, 82)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(152, 27)
        Label177.TabIndex = 11
        Label177.Text = "308 - Reddito conguagliato già compreso nel punto 1"
        Label177.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label176
        '
        Label176.AutoSize = True
        Label176.Location = New System.Drawing.Point(629, 43)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(100, 13)
        Label176.TabIndex = 9
        Label176.Text = "305 - Codice fiscale"
        '
        'txtDB001305
        '
        txtDB001305.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtDB001305.Location = New System.Drawing.Point(629, 59)
        txtDB001305.MaxLength = 16
        txtDB001305.Name = "txtDB001305"
        txtDB001305.Size = New System.Drawing.Size(160, 20)
        txtDB001305.TabIndex = 10
        txtDB001305.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtDB001304
        '
        txtDB001304.DecimalDigits = 2
        txtDB001304.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001304.Location = New System.Drawing.Point(474, 59)
        txtDB001304.Name = "txtDB001304"
        txtDB001304.Size = New System.Drawing.Size(149, 20)
        txtDB001304.TabIndex = 8
        txtDB001304.Text = "0,00"
        txtDB001304.Value = 0R
        txtDB001304.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001304.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label175
        '
        Label175.BackColor = System.Drawing.Color.Transparent
        Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label175.Location = New System.Drawing.Point(471, 29)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(162, 27)
        Label175.TabIndex = 7
        Label175.Text = "304 - Totale redditi conguagliati già compresi nel punto 5"
        Label175.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001303
        '
        txtDB001303.DecimalDigits = 2
        txtDB001303.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001303.Location = New System.Drawing.Point(319, 59)
        txtDB001303.Name = "txtDB001303"
        txtDB001303.Size = New System.Drawing.Size(149, 20)
        txtDB001303.TabIndex = 6
        txtDB001303.Text = "0,00"
        txtDB001303.Value = 0R
        txtDB001303.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001303.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label174
        '
        Label174.BackColor = System.Drawing.Color.Transparent
        Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label174.Location = New System.Drawing.Point(316, 29)
        Label174.Name = "Label174"
        Label174.Size = New System.Drawing.Size(161, 27)
        Label174.TabIndex = 5
        Label174.Text = "303 - Totale redditi conguagliati già compresi nel punto 4"
        Label174.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001302
        '
        txtDB001302.DecimalDigits = 2
        txtDB001302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001302.Location = New System.Drawing.Point(164, 59)
        txtDB001302.Name = "txtDB001302"
        txtDB001302.Size = New System.Drawing.Size(149, 20)
        txtDB001302.TabIndex = 4
        txtDB001302.Text = "0,00"
        txtDB001302.Value = 0R
        txtDB001302.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001302.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label173
        '
        Label173.BackColor = System.Drawing.Color.Transparent
        Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label173.Location = New System.Drawing.Point(161, 29)
        Label173.Name = "Label173"
        Label173.Size = New System.Drawing.Size(159, 27)
        Label173.TabIndex = 3
        Label173.Text = "302 - Totale redditi conguagliati già compresi nel punto 3"
        Label173.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001301
        '
        txtDB001301.DecimalDigits = 2
        txtDB001301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001301.Location = New System.Drawing.Point(9, 59)
        txtDB001301.Name = "txtDB001301"
        txtDB001301.Size = New System.Drawing.Size(149, 20)
        txtDB001301.TabIndex = 2
        txtDB001301.Text = "0,00"
        txtDB001301.Value = 0R
        txtDB001301.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB001301.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label172
        '
        Label172.BackColor = System.Drawing.Color.Transparent
        Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label172.Location = New System.Drawing.Point(6, 29)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(159, 27)
        Label172.TabIndex = 1
        Label172.Text = "301 - Totale redditi conguagliati già compresi nel punto 1"
        Label172.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label171
        '
        Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label171.Location = New System.Drawing.Point(6, 16)
        Label171.Name = "Label171"
        Label171.Size = New System.Drawing.Size(797, 13)
        Label171.TabIndex = 0
        Label171.Text = resources.GetString("Label171.Text")
        Label171.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiTabPage7
        '
        Me.UiTabPage7.Controls.Add(Me.UiGroupBox25)
        Me.UiTabPage7.Key = "UiTabPage7"
        Me.UiTabPage7.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage7.Name = "UiTabPage7"
        Me.UiTabPage7.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage7.TabStop = True
        Me.UiTabPage7.Text = "DATI FISCALI pag.7"
        '
        'UiGroupBox25
        '
        Me.UiGroupBox25.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox25.Controls.Add(Me.UiGroupBox33)
        Me.UiGroupBox25.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox25.Name = "UiGroupBox25"
        Me.UiGroupBox25.Size = New System.Drawing.Size(846, 530)
        Me.UiGroupBox25.TabIndex = 0
        Me.UiGroupBox25.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        Me.UiGroupBox25.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiGroupBox33
        '
        Me.UiGroupBox33.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox33.Controls.Add(Me.txtDB810001)
        Me.UiGroupBox33.Controls.Add(Me.chkDB809B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB808B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB807B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB806B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB805B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB804B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB803B07)
        Me.UiGroupBox33.Controls.Add(Me.chkDB802B07)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB809001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB808001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB807001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB806001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB805001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB804001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB803001)
        Me.UiGroupBox33.Controls.Add(Me.cmbDB802001)
        Me.UiGroupBox33.Controls.Add(Me.chkDB809008)
        Me.UiGroupBox33.Controls.Add(Me.chkDB808008)
        Me.UiGroupBox33.Controls.Add(Me.chkDB807008)
        Me.UiGroupBox33.Controls.Add(Me.chkDB806008)
        Me.UiGroupBox33.Controls.Add(Me.chkDB805008)
        Me.UiGroupBox33.Controls.Add(Me.chkDB804008)
        Me.UiGroupBox33.Controls.Add(Me.chkDB803008)
        Me.UiGroupBox33.Controls.Add(Me.Label237)
        Me.UiGroupBox33.Controls.Add(Me.Label236)
        Me.UiGroupBox33.Controls.Add(Me.chkDB802008)
        Me.UiGroupBox33.Controls.Add(Me.txtDB809A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB808A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB807A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB806A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB805A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB804A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB803A07)
        Me.UiGroupBox33.Controls.Add(Me.txtDB802A07)
        Me.UiGroupBox33.Controls.Add(Me.udDB809006)
        Me.UiGroupBox33.Controls.Add(Me.udDB808006)
        Me.UiGroupBox33.Controls.Add(Me.udDB807006)
        Me.UiGroupBox33.Controls.Add(Me.udDB806006)
        Me.UiGroupBox33.Controls.Add(Me.udDB805006)
        Me.UiGroupBox33.Controls.Add(Me.udDB804006)
        Me.UiGroupBox33.Controls.Add(Me.udDB802005)
        Me.UiGroupBox33.Controls.Add(Me.udDB802006)
        Me.UiGroupBox33.Controls.Add(Me.udDB803006)
        Me.UiGroupBox33.Controls.Add(Me.udDB809005)
        Me.UiGroupBox33.Controls.Add(Me.udDB808005)
        Me.UiGroupBox33.Controls.Add(Me.udDB807005)
        Me.UiGroupBox33.Controls.Add(Me.udDB806005)
        Me.UiGroupBox33.Controls.Add(Me.udDB805005)
        Me.UiGroupBox33.Controls.Add(Me.udDB804005)
        Me.UiGroupBox33.Controls.Add(Me.udDB803005)
        Me.UiGroupBox33.Controls.Add(Me.udDB801005)
        Me.UiGroupBox33.Controls.Add(Me.Label235)
        Me.UiGroupBox33.Controls.Add(Me.Label233)
        Me.UiGroupBox33.Controls.Add(Me.txtDB809004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB808004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB807004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB806004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB805004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB804004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB803004)
        Me.UiGroupBox33.Controls.Add(Me.txtDB802004)
        Me.UiGroupBox33.Controls.Add(Me.Label232)
        Me.UiGroupBox33.Controls.Add(Me.txtDB801004)
        Me.UiGroupBox33.Controls.Add(Me.Label231)
        Me.UiGroupBox33.Controls.Add(Me.chkDB801001)
        Me.UiGroupBox33.Controls.Add(Me.Label219)
        Me.UiGroupBox33.Controls.Add(Me.Label218)
        Me.UiGroupBox33.Controls.Add(Me.Label217)
        Me.UiGroupBox33.Controls.Add(Me.Label216)
        Me.UiGroupBox33.Controls.Add(Me.Label215)
        Me.UiGroupBox33.Controls.Add(Me.Label214)
        Me.UiGroupBox33.Controls.Add(Me.Label213)
        Me.UiGroupBox33.Controls.Add(Me.Label212)
        Me.UiGroupBox33.Controls.Add(Me.Label211)
        Me.UiGroupBox33.Controls.Add(Me.Label210)
        Me.UiGroupBox33.Controls.Add(Me.Label209)
        Me.UiGroupBox33.Location = New System.Drawing.Point(6, 19)
        Me.UiGroupBox33.Name = "UiGroupBox33"
        Me.UiGroupBox33.Size = New System.Drawing.Size(834, 341)
        Me.UiGroupBox33.TabIndex = 0
        Me.UiGroupBox33.Text = "DATI RELATIVI AL CONIUGE E AI FAMILIARI A CARICO"
        Me.UiGroupBox33.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'txtDB810001
        '
        txtDB810001.DecimalDigits = 3
        txtDB810001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB810001.Location = New System.Drawing.Point(463, 282)
        txtDB810001.Name = "txtDB810001"
        txtDB810001.Size = New System.Drawing.Size(48, 20)
        txtDB810001.TabIndex = 76
        txtDB810001.Text = "0,000"
        txtDB810001.Value = 0R
        txtDB810001.ValueType = Janus.Windows.GridEX.NumericEditValueType.SingleFloat
        txtDB810001.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'chkDB809B07
        '
        Me.chkDB809B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB809B07.Location = New System.Drawing.Point(517, 252)
        Me.chkDB809B07.Name = "chkDB809B07"
        Me.chkDB809B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB809B07.TabIndex = 73
        Me.chkDB809B07.Text = "Coniuge mancante"
        Me.chkDB809B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB808B07
        '
        Me.chkDB808B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB808B07.Location = New System.Drawing.Point(517, 226)
        Me.chkDB808B07.Name = "chkDB808B07"
        Me.chkDB808B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB808B07.TabIndex = 65
        Me.chkDB808B07.Text = "Coniuge mancante"
        Me.chkDB808B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB807B07
        '
        Me.chkDB807B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB807B07.Location = New System.Drawing.Point(517, 200)
        Me.chkDB807B07.Name = "chkDB807B07"
        Me.chkDB807B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB807B07.TabIndex = 57
        Me.chkDB807B07.Text = "Coniuge mancante"
        Me.chkDB807B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB806B07
        '
        Me.chkDB806B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB806B07.Location = New System.Drawing.Point(517, 174)
        Me.chkDB806B07.Name = "chkDB806B07"
        Me.chkDB806B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB806B07.TabIndex = 49
        Me.chkDB806B07.Text = "Coniuge mancante"
        Me.chkDB806B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB805B07
        '
        Me.chkDB805B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB805B07.Location = New System.Drawing.Point(517, 150)
        Me.chkDB805B07.Name = "chkDB805B07"
        Me.chkDB805B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB805B07.TabIndex = 41
        Me.chkDB805B07.Text = "Coniuge mancante"
        Me.chkDB805B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB804B07
        '
        Me.chkDB804B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB804B07.Location = New System.Drawing.Point(517, 124)
        Me.chkDB804B07.Name = "chkDB804B07"
        Me.chkDB804B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB804B07.TabIndex = 33
        Me.chkDB804B07.Text = "Coniuge mancante"
        Me.chkDB804B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB803B07
        '
        Me.chkDB803B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB803B07.Location = New System.Drawing.Point(517, 96)
        Me.chkDB803B07.Name = "chkDB803B07"
        Me.chkDB803B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB803B07.TabIndex = 25
        Me.chkDB803B07.Text = "Coniuge mancante"
        Me.chkDB803B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB802B07
        '
        Me.chkDB802B07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB802B07.Location = New System.Drawing.Point(517, 70)
        Me.chkDB802B07.Name = "chkDB802B07"
        Me.chkDB802B07.Size = New System.Drawing.Size(113, 20)
        Me.chkDB802B07.TabIndex = 17
        Me.chkDB802B07.Text = "Coniuge mancante"
        Me.chkDB802B07.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB809001
        '
        Me.cmbDB809001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem1.FormatStyle.Alpha = 0
        UiComboBoxItem1.IsSeparator = False
        UiComboBoxItem1.Text = ""
        UiComboBoxItem2.FormatStyle.Alpha = 0
        UiComboBoxItem2.IsSeparator = False
        UiComboBoxItem2.Text = "F"
        UiComboBoxItem2.Value = "F"
        UiComboBoxItem3.FormatStyle.Alpha = 0
        UiComboBoxItem3.IsSeparator = False
        UiComboBoxItem3.Text = "D"
        UiComboBoxItem3.Value = "D"
        UiComboBoxItem4.FormatStyle.Alpha = 0
        UiComboBoxItem4.IsSeparator = False
        UiComboBoxItem4.Text = "A"
        UiComboBoxItem4.Value = "A"
        Me.cmbDB809001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem1, UiComboBoxItem2, UiComboBoxItem3, UiComboBoxItem4})
        Me.cmbDB809001.Location = New System.Drawing.Point(48, 252)
        Me.cmbDB809001.Name = "cmbDB809001"
        Me.cmbDB809001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB809001.TabIndex = 67
        Me.cmbDB809001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB808001
        '
        Me.cmbDB808001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem5.FormatStyle.Alpha = 0
        UiComboBoxItem5.IsSeparator = False
        UiComboBoxItem5.Text = ""
        UiComboBoxItem6.FormatStyle.Alpha = 0
        UiComboBoxItem6.IsSeparator = False
        UiComboBoxItem6.Text = "F"
        UiComboBoxItem6.Value = "F"
        UiComboBoxItem7.FormatStyle.Alpha = 0
        UiComboBoxItem7.IsSeparator = False
        UiComboBoxItem7.Text = "D"
        UiComboBoxItem7.Value = "D"
        UiComboBoxItem8.FormatStyle.Alpha = 0
        UiComboBoxItem8.IsSeparator = False
        UiComboBoxItem8.Text = "A"
        UiComboBoxItem8.Value = "A"
        Me.cmbDB808001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem5, UiComboBoxItem6, UiComboBoxItem7, UiComboBoxItem8})
        Me.cmbDB808001.Location = New System.Drawing.Point(47, 226)
        Me.cmbDB808001.Name = "cmbDB808001"
        Me.cmbDB808001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB808001.TabIndex = 59
        Me.cmbDB808001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB807001
        '
        Me.cmbDB807001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem9.FormatStyle.Alpha = 0
        UiComboBoxItem9.IsSeparator = False
        UiComboBoxItem9.Text = ""
        UiComboBoxItem10.FormatStyle.Alpha = 0
        UiComboBoxItem10.IsSeparator = False
        UiComboBoxItem10.Text = "F"
        UiComboBoxItem10.Value = "F"
        UiComboBoxItem11.FormatStyle.Alpha = 0
        UiComboBoxItem11.IsSeparator = False
        UiComboBoxItem11.Text = "D"
        UiComboBoxItem11.Value = "D"
        UiComboBoxItem12.FormatStyle.Alpha = 0
        UiComboBoxItem12.IsSeparator = False
        UiComboBoxItem12.Text = "A"
        UiComboBoxItem12.Value = "A"
        Me.cmbDB807001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem9, UiComboBoxItem10, UiComboBoxItem11, UiComboBoxItem12})
        Me.cmbDB807001.Location = New System.Drawing.Point(48, 200)
        Me.cmbDB807001.Name = "cmbDB807001"
        Me.cmbDB807001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB807001.TabIndex = 51
        Me.cmbDB807001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB806001
        '
        Me.cmbDB806001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem13.FormatStyle.Alpha = 0
        UiComboBoxItem13.IsSeparator = False
        UiComboBoxItem13.Text = ""
        UiComboBoxItem14.FormatStyle.Alpha = 0
        UiComboBoxItem14.IsSeparator = False
        UiComboBoxItem14.Text = "F"
        UiComboBoxItem14.Value = "F"
        UiComboBoxItem15.FormatStyle.Alpha = 0
        UiComboBoxItem15.IsSeparator = False
        UiComboBoxItem15.Text = "D"
        UiComboBoxItem15.Value = "D"
        UiComboBoxItem16.FormatStyle.Alpha = 0
        UiComboBoxItem16.IsSeparator = False
        UiComboBoxItem16.Text = "A"
        UiComboBoxItem16.Value = "A"
        Me.cmbDB806001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem13, UiComboBoxItem14, UiComboBoxItem15, UiComboBoxItem16})
        Me.cmbDB806001.Location = New System.Drawing.Point(48, 174)
        Me.cmbDB806001.Name = "cmbDB806001"
        Me.cmbDB806001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB806001.TabIndex = 43
        Me.cmbDB806001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB805001
        '
        Me.cmbDB805001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem17.FormatStyle.Alpha = 0
        UiComboBoxItem17.IsSeparator = False
        UiComboBoxItem17.Text = ""
        UiComboBoxItem18.FormatStyle.Alpha = 0
        UiComboBoxItem18.IsSeparator = False
        UiComboBoxItem18.Text = "F"
        UiComboBoxItem18.Value = "F"
        UiComboBoxItem19.FormatStyle.Alpha = 0
        UiComboBoxItem19.IsSeparator = False
        UiComboBoxItem19.Text = "D"
        UiComboBoxItem19.Value = "D"
        UiComboBoxItem20.FormatStyle.Alpha = 0
        UiComboBoxItem20.IsSeparator = False
        UiComboBoxItem20.Text = "A"
        UiComboBoxItem20.Value = "A"
        Me.cmbDB805001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem17, UiComboBoxItem18, UiComboBoxItem19, UiComboBoxItem20})
        Me.cmbDB805001.Location = New System.Drawing.Point(48, 148)
        Me.cmbDB805001.Name = "cmbDB805001"
        Me.cmbDB805001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB805001.TabIndex = 35
        Me.cmbDB805001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB804001
        '
        Me.cmbDB804001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem21.FormatStyle.Alpha = 0
        UiComboBoxItem21.IsSeparator = False
        UiComboBoxItem21.Text = ""
        UiComboBoxItem22.FormatStyle.Alpha = 0
        UiComboBoxItem22.IsSeparator = False
        UiComboBoxItem22.Text = "F"
        UiComboBoxItem22.Value = "F"
        UiComboBoxItem23.FormatStyle.Alpha = 0
        UiComboBoxItem23.IsSeparator = False
        UiComboBoxItem23.Text = "D"
        UiComboBoxItem23.Value = "D"
        UiComboBoxItem24.FormatStyle.Alpha = 0
        UiComboBoxItem24.IsSeparator = False
        UiComboBoxItem24.Text = "A"
        UiComboBoxItem24.Value = "A"
        Me.cmbDB804001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem21, UiComboBoxItem22, UiComboBoxItem23, UiComboBoxItem24})
        Me.cmbDB804001.Location = New System.Drawing.Point(48, 122)
        Me.cmbDB804001.Name = "cmbDB804001"
        Me.cmbDB804001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB804001.TabIndex = 27
        Me.cmbDB804001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB803001
        '
        Me.cmbDB803001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem25.FormatStyle.Alpha = 0
        UiComboBoxItem25.IsSeparator = False
        UiComboBoxItem25.Text = ""
        UiComboBoxItem26.FormatStyle.Alpha = 0
        UiComboBoxItem26.IsSeparator = False
        UiComboBoxItem26.Text = "F"
        UiComboBoxItem26.Value = "F"
        UiComboBoxItem27.FormatStyle.Alpha = 0
        UiComboBoxItem27.IsSeparator = False
        UiComboBoxItem27.Text = "D"
        UiComboBoxItem27.Value = "D"
        UiComboBoxItem28.FormatStyle.Alpha = 0
        UiComboBoxItem28.IsSeparator = False
        UiComboBoxItem28.Text = "A"
        UiComboBoxItem28.Value = "A"
        Me.cmbDB803001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem25, UiComboBoxItem26, UiComboBoxItem27, UiComboBoxItem28})
        Me.cmbDB803001.Location = New System.Drawing.Point(48, 96)
        Me.cmbDB803001.Name = "cmbDB803001"
        Me.cmbDB803001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB803001.TabIndex = 19
        Me.cmbDB803001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbDB802001
        '
        Me.cmbDB802001.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem29.FormatStyle.Alpha = 0
        UiComboBoxItem29.IsSeparator = False
        UiComboBoxItem29.Text = ""
        UiComboBoxItem30.FormatStyle.Alpha = 0
        UiComboBoxItem30.IsSeparator = False
        UiComboBoxItem30.Text = "F"
        UiComboBoxItem30.Value = "F"
        UiComboBoxItem31.FormatStyle.Alpha = 0
        UiComboBoxItem31.IsSeparator = False
        UiComboBoxItem31.Text = "D"
        UiComboBoxItem31.Value = "D"
        Me.cmbDB802001.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem29, UiComboBoxItem30, UiComboBoxItem31})
        Me.cmbDB802001.Location = New System.Drawing.Point(48, 70)
        Me.cmbDB802001.Name = "cmbDB802001"
        Me.cmbDB802001.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB802001.TabIndex = 10
        Me.cmbDB802001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB809008
        '
        Me.chkDB809008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB809008.Location = New System.Drawing.Point(676, 252)
        Me.chkDB809008.Name = "chkDB809008"
        Me.chkDB809008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB809008.TabIndex = 74
        Me.chkDB809008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB808008
        '
        Me.chkDB808008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB808008.Location = New System.Drawing.Point(676, 226)
        Me.chkDB808008.Name = "chkDB808008"
        Me.chkDB808008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB808008.TabIndex = 66
        Me.chkDB808008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB807008
        '
        Me.chkDB807008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB807008.Location = New System.Drawing.Point(676, 200)
        Me.chkDB807008.Name = "chkDB807008"
        Me.chkDB807008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB807008.TabIndex = 58
        Me.chkDB807008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB806008
        '
        Me.chkDB806008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB806008.Location = New System.Drawing.Point(676, 174)
        Me.chkDB806008.Name = "chkDB806008"
        Me.chkDB806008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB806008.TabIndex = 50
        Me.chkDB806008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB805008
        '
        Me.chkDB805008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB805008.Location = New System.Drawing.Point(676, 148)
        Me.chkDB805008.Name = "chkDB805008"
        Me.chkDB805008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB805008.TabIndex = 42
        Me.chkDB805008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB804008
        '
        Me.chkDB804008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB804008.Location = New System.Drawing.Point(676, 122)
        Me.chkDB804008.Name = "chkDB804008"
        Me.chkDB804008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB804008.TabIndex = 34
        Me.chkDB804008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDB803008
        '
        Me.chkDB803008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB803008.Location = New System.Drawing.Point(676, 96)
        Me.chkDB803008.Name = "chkDB803008"
        Me.chkDB803008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB803008.TabIndex = 26
        Me.chkDB803008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label237
        '
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.Location = New System.Drawing.Point(633, 15)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(92, 27)
    End Sub

End Class

Partial Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim UiComboBoxItem94 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem95 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem96 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem97 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem98 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem99 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem100 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem101 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem102 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem103 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem104 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem105 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem106 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem107 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        '
        'chkDC001008_4
        '
        Me.chkDC001008_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001008_4.Location = New System.Drawing.Point(475, 48)
        Me.chkDC001008_4.Name = "chkDC001008_4"
        Me.chkDC001008_4.Size = New System.Drawing.Size(34, 20)
        Me.chkDC001008_4.TabIndex = 7
        Me.chkDC001008_4.Text = "A"
        Me.chkDC001008_4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDC001008_3
        '
        Me.chkDC001008_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001008_3.Location = New System.Drawing.Point(435, 48)
        Me.chkDC001008_3.Name = "chkDC001008_3"
        Me.chkDC001008_3.Size = New System.Drawing.Size(34, 20)
        Me.chkDC001008_3.TabIndex = 6
        Me.chkDC001008_3.Text = "M"
        Me.chkDC001008_3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDC001008_2
        '
        Me.chkDC001008_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001008_2.Location = New System.Drawing.Point(395, 48)
        Me.chkDC001008_2.Name = "chkDC001008_2"
        Me.chkDC001008_2.Size = New System.Drawing.Size(34, 20)
        Me.chkDC001008_2.TabIndex = 5
        Me.chkDC001008_2.Text = "F"
        Me.chkDC001008_2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDC001008_1
        '
        Me.chkDC001008_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001008_1.Location = New System.Drawing.Point(355, 48)
        Me.chkDC001008_1.Name = "chkDC001008_1"
        Me.chkDC001008_1.Size = New System.Drawing.Size(34, 20)
        Me.chkDC001008_1.TabIndex = 4
        Me.chkDC001008_1.Text = "G"
        Me.chkDC001008_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label226
        '
        Me.Label226.BackColor = System.Drawing.Color.Transparent
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(280, 29)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(51, 16)
        Me.Label226.TabIndex = 1
        Me.Label226.Text = "7 - Tutti"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label225
        '
        Me.Label225.BackColor = System.Drawing.Color.Transparent
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(517, 29)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(152, 16)
        Me.Label225.TabIndex = 2
        Me.Label225.Text = "8 - Tutti con l’esclusione di"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkDC001007
        '
        Me.chkDC001007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001007.Location = New System.Drawing.Point(297, 48)
        Me.chkDC001007.Name = "chkDC001007"
        Me.chkDC001007.Size = New System.Drawing.Size(20, 20)
        Me.chkDC001007.TabIndex = 3
        Me.chkDC001007.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label224
        '
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.Location = New System.Drawing.Point(280, 16)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(545, 13)
        Me.Label224.TabIndex = 0
        Me.Label224.Text = "                                        MESI PER I QUALI È STATA PRESENT" & _
            "ATA LA DENUNCIA Uniemens                                        "
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox26
        '
        Me.UiGroupBox26.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox26.Controls.Add(Me.txtDC001006)
        Me.UiGroupBox26.Controls.Add(Me.Label223)
        Me.UiGroupBox26.Controls.Add(Me.txtDC001005)
        Me.UiGroupBox26.Controls.Add(Me.Label222)
        Me.UiGroupBox26.Controls.Add(Me.txtDC001004)
        Me.UiGroupBox26.Controls.Add(Me.Label221)
        Me.UiGroupBox26.Controls.Add(Me.chkDC001003)
        Me.UiGroupBox26.Controls.Add(Me.chkDC001002)
        Me.UiGroupBox26.Controls.Add(Me.txtDC001001)
        Me.UiGroupBox26.Controls.Add(Me.Label220)
        Me.UiGroupBox26.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox26.Name = "UiGroupBox26"
        Me.UiGroupBox26.Size = New System.Drawing.Size(846, 51)
        Me.UiGroupBox26.TabIndex = 0
        Me.UiGroupBox26.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDC001006
        '
        Me.txtDC001006.DecimalDigits = 2
        Me.txtDC001006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001006.Location = New System.Drawing.Point(653, 26)
        Me.txtDC001006.Name = "txtDC001006"
        Me.txtDC001006.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001006.TabIndex = 9
        Me.txtDC001006.Text = "0,00"
        Me.txtDC001006.Value = 0.0R
        Me.txtDC001006.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtDC001006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label223
        '
        Me.Label223.BackColor = System.Drawing.Color.Transparent
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.Location = New System.Drawing.Point(611, 8)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(229, 15)
        Me.Label223.TabIndex = 8
        Me.Label223.Text = "6 - Contributi a carico del lavoratore trattenuti  "
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001005
        '
        Me.txtDC001005.DecimalDigits = 2
        Me.txtDC001005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001005.Location = New System.Drawing.Point(456, 26)
        Me.txtDC001005.Name = "txtDC001005"
        Me.txtDC001005.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001005.TabIndex = 7
        Me.txtDC001005.Text = "0,00"
        Me.txtDC001005.Value = 0.0R
        Me.txtDC001005.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtDC001005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label222
        '
        Me.Label222.BackColor = System.Drawing.Color.Transparent
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.Location = New System.Drawing.Point(453, 8)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(152, 15)
        Me.Label222.TabIndex = 6
        Me.Label222.Text = "5 - Imponibile ai fini IVS"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001004
        '
        Me.txtDC001004.DecimalDigits = 2
        Me.txtDC001004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001004.Location = New System.Drawing.Point(301, 26)
        Me.txtDC001004.Name = "txtDC001004"
        Me.txtDC001004.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001004.TabIndex = 5
        Me.txtDC001004.Text = "0,00"
        Me.txtDC001004.Value = 0.0R
        Me.txtDC001004.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtDC001004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label221
        '
        Me.Label221.BackColor = System.Drawing.Color.Transparent
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.Location = New System.Drawing.Point(298, 8)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(152, 15)
        Me.Label221.TabIndex = 4
        Me.Label221.Text = "4 - Imponibile previdenziale"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkDC001003
        '
        Me.chkDC001003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001003.Location = New System.Drawing.Point(195, 26)
        Me.chkDC001003.Name = "chkDC001003"
        Me.chkDC001003.Size = New System.Drawing.Size(53, 20)
        Me.chkDC001003.TabIndex = 3
        Me.chkDC001003.Text = "3 - Altro"
        Me.chkDC001003.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDC001002
        '
        Me.chkDC001002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001002.Location = New System.Drawing.Point(119, 26)
        Me.chkDC001002.Name = "chkDC001002"
        Me.chkDC001002.Size = New System.Drawing.Size(70, 20)
        Me.chkDC001002.TabIndex = 2
        Me.chkDC001002.Text = "2 - INPS"
        Me.chkDC001002.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDC001001
        '
        Me.txtDC001001.DecimalDigits = 0
        Me.txtDC001001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001001.FormatString = "0000000000"
        Me.txtDC001001.Location = New System.Drawing.Point(18, 26)
        Me.txtDC001001.MaxLength = 10
        Me.txtDC001001.Name = "txtDC001001"
        Me.txtDC001001.Size = New System.Drawing.Size(95, 20)
        Me.txtDC001001.TabIndex = 1
        Me.txtDC001001.Text = "0000000000"
        Me.txtDC001001.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDC001001.Value = CType(0, Long)
        Me.txtDC001001.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int64
        Me.txtDC001001.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label220
        '
        Me.Label220.BackColor = System.Drawing.Color.Transparent
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(6, 8)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(124, 15)
        Me.Label220.TabIndex = 0
        Me.Label220.Text = "1 -Matricola azienda"
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiTabPage9
        '
        Me.UiTabPage9.Controls.Add(Me.UiGroupBox39)
        Me.UiTabPage9.Controls.Add(Me.UiGroupBox27)
        Me.UiTabPage9.Key = "UiTabPage9"
        Me.UiTabPage9.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage9.Name = "UiTabPage9"
        Me.UiTabPage9.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage9.TabStop = True
        Me.UiTabPage9.Text = "DATI ASSICURATIVI INAIL - DESCRIZIONE ANNOTAZIONI pag.9"
        '
        'UiGroupBox39
        '
        Me.UiGroupBox39.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox39.Controls.Add(Me.Label264)
        Me.UiGroupBox39.Controls.Add(Me.chkDC001040)
        Me.UiGroupBox39.Controls.Add(Me.Label263)
        Me.UiGroupBox39.Controls.Add(Me.txtDC001039)
        Me.UiGroupBox39.Controls.Add(Me.txtDC001037)
        Me.UiGroupBox39.Controls.Add(Me.Label262)
        Me.UiGroupBox39.Controls.Add(Me.txtDC001038)
        Me.UiGroupBox39.Controls.Add(Me.Label261)
        Me.UiGroupBox39.Controls.Add(Me.Label260)
        Me.UiGroupBox39.Controls.Add(Me.cmbDC001035)
        Me.UiGroupBox39.Controls.Add(Me.txtDC001036)
        Me.UiGroupBox39.Controls.Add(Me.Label259)
        Me.UiGroupBox39.Location = New System.Drawing.Point(13, 3)
        Me.UiGroupBox39.Name = "UiGroupBox39"
        Me.UiGroupBox39.Size = New System.Drawing.Size(846, 84)
        Me.UiGroupBox39.TabIndex = 0
        Me.UiGroupBox39.Text = "DATI ASSICURATIVI INAIL"
        Me.UiGroupBox39.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.BackColor = System.Drawing.Color.Transparent
        Me.Label264.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.Location = New System.Drawing.Point(612, 31)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(127, 13)
        Me.Label264.TabIndex = 10
        Me.Label264.Text = "40 - Personale viaggiante"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkDC001040
        '
        Me.chkDC001040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDC001040.Location = New System.Drawing.Point(656, 47)
        Me.chkDC001040.Name = "chkDC001040"
        Me.chkDC001040.Size = New System.Drawing.Size(20, 20)
        Me.chkDC001040.TabIndex = 11
        Me.chkDC001040.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(503, 31)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(103, 13)
        Me.Label263.TabIndex = 8
        Me.Label263.Text = "39 - Codice Comune"
        '
        'txtDC001039
        '
        Me.txtDC001039.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDC001039.Location = New System.Drawing.Point(519, 47)
        Me.txtDC001039.MaxLength = 4
        Me.txtDC001039.Name = "txtDC001039"
        Me.txtDC001039.Size = New System.Drawing.Size(73, 20)
        Me.txtDC001039.TabIndex = 9
        Me.txtDC001039.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDC001039.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDC001037
        '
        Me.txtDC001037.Location = New System.Drawing.Point(300, 47)
        Me.txtDC001037.Mask = "00/00"
        Me.txtDC001037.MaxLength = 10
        Me.txtDC001037.Name = "txtDC001037"
        Me.txtDC001037.Numeric = True
        Me.txtDC001037.Size = New System.Drawing.Size(46, 20)
        Me.txtDC001037.TabIndex = 5
        Me.txtDC001037.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDC001037.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(388, 31)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(113, 13)
        Me.Label262.TabIndex = 6
        Me.Label262.Text = "38 - Data fine GG/MM"
        '
        'txtDC001038
        '
        Me.txtDC001038.Location = New System.Drawing.Point(416, 47)
        Me.txtDC001038.Mask = "00/00"
        Me.txtDC001038.MaxLength = 10
        Me.txtDC001038.Name = "txtDC001038"
        Me.txtDC001038.Numeric = True
        Me.txtDC001038.Size = New System.Drawing.Size(46, 20)
        Me.txtDC001038.TabIndex = 7
        Me.txtDC001038.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDC001038.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(267, 31)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(119, 13)
        Me.Label261.TabIndex = 4
        Me.Label261.Text = "37 - Data inizio GG/MM"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(81, 31)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(180, 13)
        Me.Label260.TabIndex = 2
        Me.Label260.Text = "36 - Posizione assicurativa territoriale"
        '
        'cmbDC001035
        '
        Me.cmbDC001035.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem94.FormatStyle.Alpha = 0
        UiComboBoxItem94.IsSeparator = False
        UiComboBoxItem94.Text = ""
        UiComboBoxItem94.Value = ""
        UiComboBoxItem95.FormatStyle.Alpha = 0
        UiComboBoxItem95.IsSeparator = False
        UiComboBoxItem95.Text = "B"
        UiComboBoxItem95.Value = "B"
        UiComboBoxItem96.FormatStyle.Alpha = 0
        UiComboBoxItem96.IsSeparator = False
        UiComboBoxItem96.Text = "C"
        UiComboBoxItem96.Value = "C"
        UiComboBoxItem97.FormatStyle.Alpha = 0
        UiComboBoxItem97.IsSeparator = False
        UiComboBoxItem97.Text = "D"
        UiComboBoxItem97.Value = "D"
        UiComboBoxItem98.FormatStyle.Alpha = 0
        UiComboBoxItem98.IsSeparator = False
        UiComboBoxItem98.Text = "E"
        UiComboBoxItem98.Value = "E"
        UiComboBoxItem99.FormatStyle.Alpha = 0
        UiComboBoxItem99.IsSeparator = False
        UiComboBoxItem99.Text = "F"
        UiComboBoxItem99.Value = "F"
        UiComboBoxItem100.FormatStyle.Alpha = 0
        UiComboBoxItem100.IsSeparator = False
        UiComboBoxItem100.Text = "G"
        UiComboBoxItem100.Value = "G"
        UiComboBoxItem101.FormatStyle.Alpha = 0
        UiComboBoxItem101.IsSeparator = False
        UiComboBoxItem101.Text = "H"
        UiComboBoxItem101.Value = "H"
        UiComboBoxItem102.FormatStyle.Alpha = 0
        UiComboBoxItem102.IsSeparator = False
        UiComboBoxItem102.Text = "L"
        UiComboBoxItem102.Value = "L"
        UiComboBoxItem103.FormatStyle.Alpha = 0
        UiComboBoxItem103.IsSeparator = False
        UiComboBoxItem103.Text = "M"
        UiComboBoxItem103.Value = "M"
        UiComboBoxItem104.FormatStyle.Alpha = 0
        UiComboBoxItem104.IsSeparator = False
        UiComboBoxItem104.Text = "N"
        UiComboBoxItem104.Value = "N"
        UiComboBoxItem105.FormatStyle.Alpha = 0
        UiComboBoxItem105.IsSeparator = False
        UiComboBoxItem105.Text = "P"
        UiComboBoxItem105.Value = "P"
        UiComboBoxItem106.FormatStyle.Alpha = 0
        UiComboBoxItem106.IsSeparator = False
        UiComboBoxItem106.Text = "Q"
        UiComboBoxItem106.Value = "Q"
        UiComboBoxItem107.FormatStyle.Alpha = 0
        UiComboBoxItem107.IsSeparator = False
        UiComboBoxItem107.Text = "Z"
        UiComboBoxItem107.Value = "Z"
        Me.cmbDC001035.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem94, UiComboBoxItem95, UiComboBoxItem96, UiComboBoxItem97, UiComboBoxItem98, UiComboBoxItem99, UiComboBoxItem100, UiComboBoxItem101, UiComboBoxItem102, UiComboBoxItem103, UiComboBoxItem104, UiComboBoxItem105, UiComboBoxItem106, UiComboBoxItem107})
        Me.cmbDC001035.Location = New System.Drawing.Point(9, 47)
        Me.cmbDC001035.Name = "cmbDC001035"
        Me.cmbDC001035.Size = New System.Drawing.Size(49, 20)
        Me.cmbDC001035.TabIndex = 1
        Me.cmbDC001035.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDC001036
        '
        Me.txtDC001036.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDC001036.Location = New System.Drawing.Point(116, 47)
        Me.txtDC001036.MaxLength = 11
        Me.txtDC001036.Name = "txtDC001036"
        Me.txtDC001036.Size = New System.Drawing.Size(110, 20)
        Me.txtDC001036.TabIndex = 3
        Me.txtDC001036.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(6, 31)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(69, 13)
        Me.Label259.TabIndex = 0
        Me.Label259.Text = "35 - Qualifica"
        '
        'UiGroupBox27
        '
        Me.UiGroupBox27.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox27.Controls.Add(Me.txtAnnotazioni)
        Me.UiGroupBox27.Location = New System.Drawing.Point(13, 93)
        Me.UiGroupBox27.Name = "UiGroupBox27"
        Me.UiGroupBox27.Size = New System.Drawing.Size(846, 112)
        Me.UiGroupBox27.TabIndex = 1
        Me.UiGroupBox27.Text = "DESCRIZIONE ANNOTAZIONI"
        Me.UiGroupBox27.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtAnnotazioni
        '
        Me.txtAnnotazioni.AcceptsReturn = True
        Me.txtAnnotazioni.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAnnotazioni.Location = New System.Drawing.Point(6, 19)
        Me.txtAnnotazioni.MaxLength = 255
        Me.txtAnnotazioni.Multiline = True
        Me.txtAnnotazioni.Name = "txtAnnotazioni"
        Me.txtAnnotazioni.Size = New System.Drawing.Size(834, 87)
        Me.txtAnnotazioni.TabIndex = 0
        Me.txtAnnotazioni.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'tabH
        '
        Me.tabH.Controls.Add(Me.UiGroupBox40)
        Me.tabH.Controls.Add(Me.UiGroupBox12)
        Me.tabH.Key = "tabH"
        Me.tabH.Location = New System.Drawing.Point(1, 21)
        Me.tabH.Name = "tabH"
        Me.tabH.Size = New System.Drawing.Size(867, 585)
        Me.tabH.TabStop = True
        Me.tabH.Text = "Lavoro Autonomo Provvigioni e Redditi Diversi"
        '
        'UiGroupBox40
        '
        Me.UiGroupBox40.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox40.Controls.Add(Me.cmdEliminaModuloH)
        Me.UiGroupBox40.Controls.Add(Me.cmdNuovoModuloH)
        Me.UiGroupBox40.Controls.Add(Me.udNModuliH)
        Me.UiGroupBox40.Location = New System.Drawing.Point(11, 3)
        Me.UiGroupBox40.Name = "UiGroupBox40"
        Me.UiGroupBox40.Size = New System.Drawing.Size(271, 50)
        Me.UiGroupBox40.TabIndex = 1
        Me.UiGroupBox40.Text = "Numero Modulo"
        Me.UiGroupBox40.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'cmdEliminaModuloH
        '
        Me.cmdEliminaModuloH.Location = New System.Drawing.Point(169, 18)
        Me.cmdEliminaModuloH.Name = "cmdEliminaModuloH"
        Me.cmdEliminaModuloH.Size = New System.Drawing.Size(91, 21)
        Me.cmdEliminaModuloH.TabIndex = 5
        Me.cmdEliminaModuloH.Text = "Elimina modulo"
        Me.cmdEliminaModuloH.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmdNuovoModuloH
        '
        Me.cmdNuovoModuloH.Location = New System.Drawing.Point(72, 18)
        Me.cmdNuovoModuloH.Name = "cmdNuovoModuloH"
        Me.cmdNuovoModuloH.Size = New System.Drawing.Size(91, 21)
        Me.cmdNuovoModuloH.TabIndex = 3
        Me.cmdNuovoModuloH.Text = "Aggiungi modulo"
        Me.cmdNuovoModuloH.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'udNModuliH
        '
        Me.udNModuliH.Location = New System.Drawing.Point(13, 19)
        Me.udNModuliH.Maximum = 1
        Me.udNModuliH.Minimum = 1
        Me.udNModuliH.Name = "udNModuliH"
        Me.udNModuliH.Size = New System.Drawing.Size(53, 20)
        Me.udNModuliH.TabIndex = 2
        Me.udNModuliH.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.udNModuliH.Value = 1
        Me.udNModuliH.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox12
        '
        Me.UiGroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox12.Controls.Add(Me.cmbAU001006)
        Me.UiGroupBox12.Controls.Add(Me.cmbAU001001)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001023)
        Me.UiGroupBox12.Controls.Add(Me.Label87)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001022)
        Me.UiGroupBox12.Controls.Add(Me.Label88)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001021)
        Me.UiGroupBox12.Controls.Add(Me.Label84)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001020)
        Me.UiGroupBox12.Controls.Add(Me.Label85)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001019)
        Me.UiGroupBox12.Controls.Add(Me.Label86)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001018)
        Me.UiGroupBox12.Controls.Add(Me.Label83)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001017)
        Me.UiGroupBox12.Controls.Add(Me.Label82)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001016)
        Me.UiGroupBox12.Controls.Add(Me.Label81)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001015)
        Me.UiGroupBox12.Controls.Add(Me.Label80)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001014)
        Me.UiGroupBox12.Controls.Add(Me.Label79)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001013)
        Me.UiGroupBox12.Controls.Add(Me.Label78)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001012)
        Me.UiGroupBox12.Controls.Add(Me.Label77)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001011)
        Me.UiGroupBox12.Controls.Add(Me.Label76)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001010)
        Me.UiGroupBox12.Controls.Add(Me.Label75)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001009)
        Me.UiGroupBox12.Controls.Add(Me.Label72)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001008)
        Me.UiGroupBox12.Controls.Add(Me.Label71)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001004)
        Me.UiGroupBox12.Controls.Add(Me.Label70)
        Me.UiGroupBox12.Controls.Add(Me.Label64)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001005)
        Me.UiGroupBox12.Controls.Add(Me.Label69)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001002)
        Me.UiGroupBox12.Controls.Add(Me.Label67)
        Me.UiGroupBox12.Controls.Add(Me.chkAU001003)
        Me.UiGroupBox12.Controls.Add(Me.Label68)
        Me.UiGroupBox12.Controls.Add(Me.txtAU001007)
        Me.UiGroupBox12.Controls.Add(Me.Label66)
        Me.UiGroupBox12.Location = New System.Drawing.Point(11, 59)
        Me.UiGroupBox12.Name = "UiGroupBox12"
        Me.UiGroupBox12.Size = New System.Drawing.Size(846, 490)
        Me.UiGroupBox12.TabIndex = 0
        Me.UiGroupBox12.Text = "DATI RELATIVI ALLE SOMME EROGATE"
        Me.UiGroupBox12.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'cmbAU001006
        '
        Me.cmbAU001006.Location = New System.Drawing.Point(6, 163)
        Me.cmbAU001006.Name = "cmbAU001006"
        Me.cmbAU001006.Size = New System.Drawing.Size(529, 20)
        Me.cmbAU001006.TabIndex = 12
        Me.cmbAU001006.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbAU001001
        '
        Me.cmbAU001001.Location = New System.Drawing.Point(6, 43)
        Me.cmbAU001001.Name = "cmbAU001001"
        Me.cmbAU001001.Size = New System.Drawing.Size(706, 20)
        Me.cmbAU001001.TabIndex = 1
        Me.cmbAU001001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtAU001023
        '
        Me.txtAU001023.DecimalDigits = 2
        Me.txtAU001023.Location = New System.Drawing.Point(541, 389)
        Me.txtAU001023.Name = "txtAU001023"
        Me.txtAU001023.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001023.TabIndex = 44
        Me.txtAU001023.Text = "0,00"
        Me.txtAU001023.Value = 0.0R
        Me.txtAU001023.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001023.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(538, 352)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(174, 34)
        Me.Label87.TabIndex = 43
        Me.Label87.Text = "23 - Ritenute rimborsate"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001022
        '
        Me.txtAU001022.DecimalDigits = 2
        Me.txtAU001022.Location = New System.Drawing.Point(364, 389)
        Me.txtAU001022.Name = "txtAU001022"
        Me.txtAU001022.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001022.TabIndex = 42
        Me.txtAU001022.Text = "0,00"
        Me.txtAU001022.Value = 0.0R
        Me.txtAU001022.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001022.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(361, 352)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(174, 34)
        Me.Label88.TabIndex = 41
        Me.Label88.Text = "22 - Spese rimborsate"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001021
        '
        Me.txtAU001021.DecimalDigits = 2
        Me.txtAU001021.Location = New System.Drawing.Point(187, 389)
        Me.txtAU001021.Name = "txtAU001021"
        Me.txtAU001021.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001021.TabIndex = 40
        Me.txtAU001021.Text = "0,00"
        Me.txtAU001021.Value = 0.0R
        Me.txtAU001021.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001021.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(184, 352)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(174, 34)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = "21 - Contributi previdenziali a carico del percipiente"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001020
        '
        Me.txtAU001020.DecimalDigits = 2
        Me.txtAU001020.Location = New System.Drawing.Point(10, 389)
        Me.txtAU001020.Name = "txtAU001020"
        Me.txtAU001020.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001020.TabIndex = 38
        Me.txtAU001020.Text = "0,00"
        Me.txtAU001020.Value = 0.0R
        Me.txtAU001020.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001020.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(7, 352)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(174, 34)
        Me.Label85.TabIndex = 37
        Me.Label85.Text = "20 - Contributi previdenziali a carico del soggetto erogante"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001019
        '
        Me.txtAU001019.DecimalDigits = 2
        Me.txtAU001019.Location = New System.Drawing.Point(541, 329)
        Me.txtAU001019.Name = "txtAU001019"
        Me.txtAU001019.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001019.TabIndex = 36
        Me.txtAU001019.Text = "0,00"
        Me.txtAU001019.Value = 0.0R
        Me.txtAU001019.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001019.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(538, 292)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(174, 34)
        Me.Label86.TabIndex = 35
        Me.Label86.Text = "19 - Ritenute operate anni precedenti"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001018
        '
        Me.txtAU001018.DecimalDigits = 2
        Me.txtAU001018.Location = New System.Drawing.Point(364, 329)
        Me.txtAU001018.Name = "txtAU001018"
        Me.txtAU001018.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001018.TabIndex = 34
        Me.txtAU001018.Text = "0,00"
        Me.txtAU001018.Value = 0.0R
        Me.txtAU001018.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001018.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(363, 292)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(174, 34)
        Me.Label83.TabIndex = 33
        Me.Label83.Text = "18 - Imponibile anni precedenti"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001017
        '
        Me.txtAU001017.DecimalDigits = 2
        Me.txtAU001017.Location = New System.Drawing.Point(187, 329)
        Me.txtAU001017.Name = "txtAU001017"
        Me.txtAU001017.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001017.TabIndex = 32
        Me.txtAU001017.Text = "0,00"
        Me.txtAU001017.Value = 0.0R
        Me.txtAU001017.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001017.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(186, 292)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(174, 34)
        Me.Label82.TabIndex = 31
        Me.Label82.Text = "17 - Addizionale comunale sospesa"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001016
        '
        Me.txtAU001016.DecimalDigits = 2
        Me.txtAU001016.Location = New System.Drawing.Point(10, 329)
        Me.txtAU001016.Name = "txtAU001016"
        Me.txtAU001016.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001016.TabIndex = 30
        Me.txtAU001016.Text = "0,00"
        Me.txtAU001016.Value = 0.0R
        Me.txtAU001016.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001016.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(9, 292)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(174, 34)
        Me.Label81.TabIndex = 29
        Me.Label81.Text = "16 - Addizionale comunale a titolo d'imposta"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001015
        '
        Me.txtAU001015.DecimalDigits = 2
        Me.txtAU001015.Location = New System.Drawing.Point(541, 269)
        Me.txtAU001015.Name = "txtAU001015"
        Me.txtAU001015.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001015.TabIndex = 28
        Me.txtAU001015.Text = "0,00"
        Me.txtAU001015.Value = 0.0R
        Me.txtAU001015.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001015.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(541, 232)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(174, 34)
        Me.Label80.TabIndex = 27
        Me.Label80.Text = "15 - Addizionale comunale a titolo d'acconto"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001014
        '
        Me.txtAU001014.DecimalDigits = 2
        Me.txtAU001014.Location = New System.Drawing.Point(364, 269)
        Me.txtAU001014.Name = "txtAU001014"
        Me.txtAU001014.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001014.TabIndex = 26
        Me.txtAU001014.Text = "0,00"
        Me.txtAU001014.Value = 0.0R
        Me.txtAU001014.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyFloating
        Me.txtAU001014.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(364, 232)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(174, 34)
        Me.Label79.TabIndex = 25
        Me.Label79.Text = "14 - Addizionale regionale sospesa"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAU001013
        '
        Me.txtAU001013.DecimalDigits = 2
        Me.txtAU001013.Location = New System.Drawing.Point(187, 269)
        Me.txtAU001013.Name = "txtAU001013"
    End Sub

End Class

Partial Class frmCU
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim UiComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem
        Dim UiComboBoxItem2 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem
        Dim UiComboBoxItem3 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem
        '
        'Label116
        '
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(128, 33)
        Me.Label116.TabIndex = 30
        Me.Label116.Text = "116 - Anno di percezione reddito estero"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDB001118
        '
        Me.txtDB001118.DecimalDigits = 2
        Me.txtDB001118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001118.Location = New System.Drawing.Point(480, 231)
        Me.txtDB001118.Name = "txtDB001118"
        Me.txtDB001118.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001118.TabIndex = 35
        Me.txtDB001118.Text = "0,00"
        Me.txtDB001118.Value = CType(0R, Object)
        Me.txtDB001118.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001118.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(477, 194)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(152, 34)
        Me.Label117.TabIndex = 34
        Me.Label117.Text = "118 - Imposta estera definitiva"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001117
        '
        Me.txtDB001117.DecimalDigits = 2
        Me.txtDB001117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001117.Location = New System.Drawing.Point(322, 231)
        Me.txtDB001117.Name = "txtDB001117"
        Me.txtDB001117.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001117.TabIndex = 33
        Me.txtDB001117.Text = "0,00"
        Me.txtDB001117.Value = CType(0R, Object)
        Me.txtDB001117.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001117.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(319, 194)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(152, 34)
        Me.Label111.TabIndex = 32
        Me.Label111.Text = "117 - Reddito prodotto all’estero"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001114
        '
        Me.txtDB001114.DecimalDigits = 2
        Me.txtDB001114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001114.Location = New System.Drawing.Point(477, 171)
        Me.txtDB001114.Name = "txtDB001114"
        Me.txtDB001114.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001114.TabIndex = 27
        Me.txtDB001114.Text = "0,00"
        Me.txtDB001114.Value = CType(0R, Object)
        Me.txtDB001114.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001114.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(474, 134)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(152, 34)
        Me.Label112.TabIndex = 26
        Me.Label112.Text = "114 - Credito d’imposta per le imposte pagate all’estero"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001113
        '
        Me.txtDB001113.DecimalDigits = 2
        Me.txtDB001113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001113.Location = New System.Drawing.Point(322, 171)
        Me.txtDB001113.Name = "txtDB001113"
        Me.txtDB001113.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001113.TabIndex = 25
        Me.txtDB001113.Text = "0,00"
        Me.txtDB001113.Value = CType(0R, Object)
        Me.txtDB001113.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001113.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(319, 134)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(152, 34)
        Me.Label113.TabIndex = 24
        Me.Label113.Text = "113 - Totale detrazioni"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001112
        '
        Me.txtDB001112.DecimalDigits = 2
        Me.txtDB001112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001112.Location = New System.Drawing.Point(164, 171)
        Me.txtDB001112.Name = "txtDB001112"
        Me.txtDB001112.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001112.TabIndex = 23
        Me.txtDB001112.Text = "0,00"
        Me.txtDB001112.Value = CType(0R, Object)
        Me.txtDB001112.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001112.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(161, 134)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(152, 34)
        Me.Label114.TabIndex = 22
        Me.Label114.Text = "112 - Credito per canoni di locazione recuperato"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001111
        '
        Me.txtDB001111.DecimalDigits = 2
        Me.txtDB001111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001111.Location = New System.Drawing.Point(9, 171)
        Me.txtDB001111.Name = "txtDB001111"
        Me.txtDB001111.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001111.TabIndex = 21
        Me.txtDB001111.Text = "0,00"
        Me.txtDB001111.Value = CType(0R, Object)
        Me.txtDB001111.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001111.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(6, 134)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(152, 34)
        Me.Label115.TabIndex = 20
        Me.Label115.Text = "111 - Credito non riconosciuto per canoni di locazione"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001110
        '
        Me.txtDB001110.DecimalDigits = 2
        Me.txtDB001110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001110.Location = New System.Drawing.Point(632, 111)
        Me.txtDB001110.Name = "txtDB001110"
        Me.txtDB001110.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001110.TabIndex = 19
        Me.txtDB001110.Text = "0,00"
        Me.txtDB001110.Value = CType(0R, Object)
        Me.txtDB001110.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001110.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(629, 74)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(152, 34)
        Me.Label109.TabIndex = 18
        Me.Label109.Text = "110 - Credito riconosciuto per canoni di locazione"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001109
        '
        Me.txtDB001109.DecimalDigits = 2
        Me.txtDB001109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001109.Location = New System.Drawing.Point(477, 111)
        Me.txtDB001109.Name = "txtDB001109"
        Me.txtDB001109.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001109.TabIndex = 17
        Me.txtDB001109.Text = "0,00"
        Me.txtDB001109.Value = CType(0R, Object)
        Me.txtDB001109.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001109.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(474, 74)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(152, 34)
        Me.Label110.TabIndex = 16
        Me.Label110.Text = "109 - Detrazioni per canoni di locazione"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001108
        '
        Me.txtDB001108.DecimalDigits = 2
        Me.txtDB001108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001108.Location = New System.Drawing.Point(322, 111)
        Me.txtDB001108.Name = "txtDB001108"
        Me.txtDB001108.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001108.TabIndex = 15
        Me.txtDB001108.Text = "0,00"
        Me.txtDB001108.Value = CType(0R, Object)
        Me.txtDB001108.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001108.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(319, 74)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(152, 34)
        Me.Label101.TabIndex = 14
        Me.Label101.Text = "108 -Totale detrazioni per oneri"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001107
        '
        Me.txtDB001107.DecimalDigits = 2
        Me.txtDB001107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001107.Location = New System.Drawing.Point(164, 111)
        Me.txtDB001107.Name = "txtDB001107"
        Me.txtDB001107.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001107.TabIndex = 13
        Me.txtDB001107.Text = "0,00"
        Me.txtDB001107.Value = CType(0R, Object)
        Me.txtDB001107.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001107.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(161, 74)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(152, 34)
        Me.Label102.TabIndex = 12
        Me.Label102.Text = "107 - Detr. per lav. dip., pensioni e redditi assimilati"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001106
        '
        Me.txtDB001106.DecimalDigits = 2
        Me.txtDB001106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001106.Location = New System.Drawing.Point(9, 111)
        Me.txtDB001106.Name = "txtDB001106"
        Me.txtDB001106.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001106.TabIndex = 11
        Me.txtDB001106.Text = "0,00"
        Me.txtDB001106.Value = CType(0R, Object)
        Me.txtDB001106.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001106.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(6, 74)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(152, 34)
        Me.Label103.TabIndex = 10
        Me.Label103.Text = "106 - Credito per famiglie numerose recuperato"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001105
        '
        Me.txtDB001105.DecimalDigits = 2
        Me.txtDB001105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001105.Location = New System.Drawing.Point(629, 51)
        Me.txtDB001105.Name = "txtDB001105"
        Me.txtDB001105.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001105.TabIndex = 9
        Me.txtDB001105.Text = "0,00"
        Me.txtDB001105.Value = CType(0R, Object)
        Me.txtDB001105.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001105.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(626, 14)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(152, 34)
        Me.Label104.TabIndex = 8
        Me.Label104.Text = "105 - Credito non riconosciuto per famiglie numerose"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001104
        '
        Me.txtDB001104.DecimalDigits = 2
        Me.txtDB001104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001104.Location = New System.Drawing.Point(474, 51)
        Me.txtDB001104.Name = "txtDB001104"
        Me.txtDB001104.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001104.TabIndex = 7
        Me.txtDB001104.Text = "0,00"
        Me.txtDB001104.Value = CType(0R, Object)
        Me.txtDB001104.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001104.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(471, 14)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(152, 34)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "104 - Credito riconosciuto per famiglie numerose"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001103
        '
        Me.txtDB001103.DecimalDigits = 2
        Me.txtDB001103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001103.Location = New System.Drawing.Point(319, 51)
        Me.txtDB001103.Name = "txtDB001103"
        Me.txtDB001103.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001103.TabIndex = 5
        Me.txtDB001103.Text = "0,00"
        Me.txtDB001103.Value = CType(0R, Object)
        Me.txtDB001103.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001103.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(316, 32)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(152, 16)
        Me.Label106.TabIndex = 4
        Me.Label106.Text = "103 - Detrazioni per famiglie numerose"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001102
        '
        Me.txtDB001102.DecimalDigits = 2
        Me.txtDB001102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001102.Location = New System.Drawing.Point(164, 51)
        Me.txtDB001102.Name = "txtDB001102"
        Me.txtDB001102.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001102.TabIndex = 3
        Me.txtDB001102.Text = "0,00"
        Me.txtDB001102.Value = CType(0R, Object)
        Me.txtDB001102.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001102.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(161, 14)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(152, 34)
        Me.Label107.TabIndex = 2
        Me.Label107.Text = "102 - Detrazioni per carichi di famiglia"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001101
        '
        Me.txtDB001101.DecimalDigits = 2
        Me.txtDB001101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001101.Location = New System.Drawing.Point(9, 51)
        Me.txtDB001101.Name = "txtDB001101"
        Me.txtDB001101.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001101.TabIndex = 1
        Me.txtDB001101.Text = "0,00"
        Me.txtDB001101.Value = CType(0R, Object)
        Me.txtDB001101.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001101.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(6, 14)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(152, 34)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "101 - Imposta lorda"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.UiGroupBox17)
        Me.UiTabPage4.Key = "UiTabPage4"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "DATI FISCALI pag.4"
        '
        'UiGroupBox17
        '
        Me.UiGroupBox17.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox17.Controls.Add(Me.UiGroupBox23)
        Me.UiGroupBox17.Controls.Add(Me.UiGroupBox22)
        Me.UiGroupBox17.Controls.Add(Me.UiGroupBox16)
        Me.UiGroupBox17.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox17.Name = "UiGroupBox17"
        Me.UiGroupBox17.Size = New System.Drawing.Size(851, 530)
        Me.UiGroupBox17.TabIndex = 0
        Me.UiGroupBox17.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        Me.UiGroupBox17.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'UiGroupBox23
        '
        Me.UiGroupBox23.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox23.Controls.Add(Me.Label151)
        Me.UiGroupBox23.Controls.Add(Me.cmbDB001192)
        Me.UiGroupBox23.Controls.Add(Me.chkDB001191)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001186)
        Me.UiGroupBox23.Controls.Add(Me.Label148)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001184)
        Me.UiGroupBox23.Controls.Add(Me.Label149)
        Me.UiGroupBox23.Controls.Add(Me.Label150)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001175)
        Me.UiGroupBox23.Controls.Add(Me.Label143)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001174)
        Me.UiGroupBox23.Controls.Add(Me.Label144)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001173)
        Me.UiGroupBox23.Controls.Add(Me.Label145)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001172)
        Me.UiGroupBox23.Controls.Add(Me.Label146)
        Me.UiGroupBox23.Controls.Add(Me.txtDB001171)
        Me.UiGroupBox23.Controls.Add(Me.Label147)
        Me.UiGroupBox23.Controls.Add(Me.Label142)
        Me.UiGroupBox23.Controls.Add(Me.Label141)
        Me.UiGroupBox23.Location = New System.Drawing.Point(6, 341)
        Me.UiGroupBox23.Name = "UiGroupBox23"
        Me.UiGroupBox23.Size = New System.Drawing.Size(839, 129)
        Me.UiGroupBox23.TabIndex = 2
        Me.UiGroupBox23.Text = "ALTRI DATI"
        Me.UiGroupBox23.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(748, 74)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(85, 26)
        Me.Label151.TabIndex = 18
        Me.Label151.Text = "192 - Casi particolari"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001192
        '
        Me.cmbDB001192.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem1.FormatStyle.Alpha = 0
        UiComboBoxItem1.IsSeparator = False
        UiComboBoxItem1.Text = ""
        UiComboBoxItem2.FormatStyle.Alpha = 0
        UiComboBoxItem2.IsSeparator = False
        UiComboBoxItem2.Text = "A"
        UiComboBoxItem2.Value = "A"
        UiComboBoxItem3.FormatStyle.Alpha = 0
        UiComboBoxItem3.IsSeparator = False
        UiComboBoxItem3.Text = "B"
        UiComboBoxItem3.Value = "B"
        Me.cmbDB001192.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem1, UiComboBoxItem2, UiComboBoxItem3})
        Me.cmbDB001192.Location = New System.Drawing.Point(768, 103)
        Me.cmbDB001192.Name = "cmbDB001192"
        Me.cmbDB001192.Size = New System.Drawing.Size(45, 20)
        Me.cmbDB001192.TabIndex = 19
        Me.cmbDB001192.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkDB001191
        '
        Me.chkDB001191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB001191.Location = New System.Drawing.Point(629, 74)
        Me.chkDB001191.Name = "chkDB001191"
        Me.chkDB001191.Size = New System.Drawing.Size(113, 49)
        Me.chkDB001191.TabIndex = 17
        Me.chkDB001191.Text = "191 - Applicazione maggiore ritenuta"
        Me.chkDB001191.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txtDB001186
        '
        Me.txtDB001186.DecimalDigits = 2
        Me.txtDB001186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001186.Location = New System.Drawing.Point(404, 103)
        Me.txtDB001186.Name = "txtDB001186"
        Me.txtDB001186.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001186.TabIndex = 16
        Me.txtDB001186.Text = "0,00"
        Me.txtDB001186.Value = CType(0R, Object)
        Me.txtDB001186.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001186.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(355, 86)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(268, 14)
        Me.Label148.TabIndex = 15
        Me.Label148.Text = "186 - Irpef da versare all’erario da parte del dipendente"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001184
        '
        Me.txtDB001184.DecimalDigits = 2
        Me.txtDB001184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001184.Location = New System.Drawing.Point(114, 103)
        Me.txtDB001184.Name = "txtDB001184"
        Me.txtDB001184.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001184.TabIndex = 14
        Me.txtDB001184.Text = "0,00"
        Me.txtDB001184.Value = CType(0R, Object)
        Me.txtDB001184.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001184.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(6, 86)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(343, 14)
        Me.Label149.TabIndex = 13
        Me.Label149.Text = "184 - Irpef da trattenere dal sostituto successivamente al 28 febbraio"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(6, 71)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(617, 13)
        Me.Label150.TabIndex = 12
        Me.Label150.Text = "                                                          INCAPIENZA IN SEDE DI CONGUAGLIO                                                          "
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001175
        '
        Me.txtDB001175.DecimalDigits = 2
        Me.txtDB001175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001175.Location = New System.Drawing.Point(629, 48)
        Me.txtDB001175.Name = "txtDB001175"
        Me.txtDB001175.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001175.TabIndex = 11
        Me.txtDB001175.Text = "0,00"
        Me.txtDB001175.Value = CType(0R, Object)
        Me.txtDB001175.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001175.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(626, 31)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(152, 14)
        Me.Label143.TabIndex = 10
        Me.Label143.Text = "175 - Reddito frontalieri"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001174
        '
        Me.txtDB001174.DecimalDigits = 2
        Me.txtDB001174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001174.Location = New System.Drawing.Point(474, 48)
        Me.txtDB001174.Name = "txtDB001174"
        Me.txtDB001174.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001174.TabIndex = 9
        Me.txtDB001174.Text = "0,00"
        Me.txtDB001174.Value = CType(0R, Object)
        Me.txtDB001174.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001174.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(471, 31)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(152, 14)
        Me.Label144.TabIndex = 8
        Me.Label144.Text = "174 - Trattenuto"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001173
        '
        Me.txtDB001173.DecimalDigits = 2
        Me.txtDB001173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001173.Location = New System.Drawing.Point(319, 48)
        Me.txtDB001173.Name = "txtDB001173"
        Me.txtDB001173.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001173.TabIndex = 7
        Me.txtDB001173.Text = "0,00"
        Me.txtDB001173.Value = CType(0R, Object)
        Me.txtDB001173.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001173.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(316, 31)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(152, 14)
        Me.Label145.TabIndex = 6
        Me.Label145.Text = "173 - Reddito netto"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001172
        '
        Me.txtDB001172.DecimalDigits = 2
        Me.txtDB001172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001172.Location = New System.Drawing.Point(164, 48)
        Me.txtDB001172.Name = "txtDB001172"
        Me.txtDB001172.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001172.TabIndex = 4
        Me.txtDB001172.Text = "0,00"
        Me.txtDB001172.Value = CType(0R, Object)
        Me.txtDB001172.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001172.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(161, 31)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(152, 14)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "172 - Sospeso"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001171
        '
        Me.txtDB001171.DecimalDigits = 2
        Me.txtDB001171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001171.Location = New System.Drawing.Point(9, 48)
        Me.txtDB001171.Name = "txtDB001171"
        Me.txtDB001171.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001171.TabIndex = 2
        Me.txtDB001171.Text = "0,00"
        Me.txtDB001171.Value = CType(0R, Object)
        Me.txtDB001171.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001171.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(6, 31)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(152, 14)
        Me.Label147.TabIndex = 1
        Me.Label147.Text = "171 - Trattenuto"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(316, 18)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(307, 13)
        Me.Label142.TabIndex = 5
        Me.Label142.Text = "          CONTRIBUTO TRATTAMENTI PENSIONISTICI          "
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(6, 16)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(307, 13)
        Me.Label141.TabIndex = 0
        Me.Label141.Text = "                    CONTRIBUTO DI SOLIDARIETÀ                    "
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox22
        '
        Me.UiGroupBox22.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox22.Controls.Add(Me.chkDB001166)
        Me.UiGroupBox22.Controls.Add(Me.txtDB001164)
        Me.UiGroupBox22.Controls.Add(Me.Label140)
        Me.UiGroupBox22.Controls.Add(Me.txtDB001163)
        Me.UiGroupBox22.Controls.Add(Me.Label139)
        Me.UiGroupBox22.Controls.Add(Me.txtDB001162)
        Me.UiGroupBox22.Controls.Add(Me.Label138)
        Me.UiGroupBox22.Controls.Add(Me.txtDB001161)
        Me.UiGroupBox22.Controls.Add(Me.Label137)
        Me.UiGroupBox22.Location = New System.Drawing.Point(6, 242)
        Me.UiGroupBox22.Name = "UiGroupBox22"
        Me.UiGroupBox22.Size = New System.Drawing.Size(840, 93)
        Me.UiGroupBox22.TabIndex = 1
        Me.UiGroupBox22.Text = "ONERI DEDUCIBILI"
        Me.UiGroupBox22.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'chkDB001166
        '
        Me.chkDB001166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB001166.Location = New System.Drawing.Point(629, 66)
        Me.chkDB001166.Name = "chkDB001166"
        Me.chkDB001166.Size = New System.Drawing.Size(184, 15)
        Me.chkDB001166.TabIndex = 8
        Me.chkDB001166.Text = "166 - Assicurazioni sanitarie"
        Me.chkDB001166.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txtDB001164
        '
        Me.txtDB001164.DecimalDigits = 2
        Me.txtDB001164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001164.Location = New System.Drawing.Point(474, 64)
        Me.txtDB001164.Name = "txtDB001164"
        Me.txtDB001164.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001164.TabIndex = 7
        Me.txtDB001164.Text = "0,00"
        Me.txtDB001164.Value = CType(0R, Object)
        Me.txtDB001164.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001164.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(471, 16)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(152, 45)
        Me.Label140.TabIndex = 6
        Me.Label140.Text = "164 - Contributi versati a enti e casse aventi esclusivamente fini assistenziali n" & _
            "on dedotti"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001163
        '
        Me.txtDB001163.DecimalDigits = 2
        Me.txtDB001163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001163.Location = New System.Drawing.Point(319, 64)
        Me.txtDB001163.Name = "txtDB001163"
        Me.txtDB001163.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001163.TabIndex = 5
        Me.txtDB001163.Text = "0,00"
        Me.txtDB001163.Value = CType(0R, Object)
        Me.txtDB001163.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001163.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(316, 16)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(152, 45)
        Me.Label139.TabIndex = 4
        Me.Label139.Text = "163 - Contr. vers. a enti e casse aventi escl. fini assistenziali dedotti"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001162
        '
        Me.txtDB001162.DecimalDigits = 2
        Me.txtDB001162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001162.Location = New System.Drawing.Point(164, 64)
        Me.txtDB001162.Name = "txtDB001162"
        Me.txtDB001162.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001162.TabIndex = 3
        Me.txtDB001162.Text = "0,00"
        Me.txtDB001162.Value = CType(0R, Object)
        Me.txtDB001162.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001162.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(161, 16)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(152, 45)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "162 - Totale oneri deducibili non esclusi dai redditi indicati nei punti 1, 3, 4 e" & _
            " 5"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001161
        '
        Me.txtDB001161.DecimalDigits = 2
        Me.txtDB001161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001161.Location = New System.Drawing.Point(9, 64)
        Me.txtDB001161.Name = "txtDB001161"
        Me.txtDB001161.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001161.TabIndex = 1
        Me.txtDB001161.Text = "0,00"
        Me.txtDB001161.Value = CType(0R, Object)
        Me.txtDB001161.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001161.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(6, 16)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(152, 45)
        Me.Label137.TabIndex = 0
        Me.Label137.Text = "161 - Totale oneri deducibili esclusi dai redditi indicati nei punti 1, 3, 4 e 5"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox16
        '
        Me.UiGroupBox16.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox16.Controls.Add(Me.txtDB001153)
        Me.UiGroupBox16.Controls.Add(Me.Label134)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001152)
        Me.UiGroupBox16.Controls.Add(Me.Label135)
    End Sub

End Class

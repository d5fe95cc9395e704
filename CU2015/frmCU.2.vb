Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'UiGroupBox14
        '
        Me.UiGroupBox14.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox14.Controls.Add(Me.txtDB001064)
        Me.UiGroupBox14.Controls.Add(Me.Label59)
        Me.UiGroupBox14.Controls.Add(Me.txtDB001063)
        Me.UiGroupBox14.Controls.Add(Me.Label60)
        Me.UiGroupBox14.Controls.Add(Me.txtDB001062)
        Me.UiGroupBox14.Controls.Add(Me.Label61)
        Me.UiGroupBox14.Controls.Add(Me.txtDB001061)
        Me.UiGroupBox14.Controls.Add(Me.Label62)
        Me.UiGroupBox14.Location = New System.Drawing.Point(6, 160)
        Me.UiGroupBox14.Name = "UiGroupBox14"
        Me.UiGroupBox14.Size = New System.Drawing.Size(834, 79)
        Me.UiGroupBox14.TabIndex = 1
        Me.UiGroupBox14.Text = "CREDITI NON RIMBORSATI DICHIARANTE"
        Me.UiGroupBox14.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001064
        '
        Me.txtDB001064.DecimalDigits = 2
        Me.txtDB001064.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001064.Location = New System.Drawing.Point(474, 53)
        Me.txtDB001064.Name = "txtDB001064"
        Me.txtDB001064.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001064.TabIndex = 7
        Me.txtDB001064.Text = "0,00"
        Me.txtDB001064.Value = 0R
        Me.txtDB001064.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001064.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(471, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(152, 34)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "64 - Credito cedolare secca non rimborsato"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001063
        '
        Me.txtDB001063.DecimalDigits = 2
        Me.txtDB001063.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001063.Location = New System.Drawing.Point(319, 53)
        Me.txtDB001063.Name = "txtDB001063"
        Me.txtDB001063.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001063.TabIndex = 5
        Me.txtDB001063.Text = "0,00"
        Me.txtDB001063.Value = 0R
        Me.txtDB001063.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001063.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(316, 16)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(152, 34)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "63 - Credito di addizionale comunale all’Irpef non rimb."
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001062
        '
        Me.txtDB001062.DecimalDigits = 2
        Me.txtDB001062.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001062.Location = New System.Drawing.Point(164, 53)
        Me.txtDB001062.Name = "txtDB001062"
        Me.txtDB001062.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001062.TabIndex = 3
        Me.txtDB001062.Text = "0,00"
        Me.txtDB001062.Value = 0R
        Me.txtDB001062.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001062.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(161, 16)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(152, 34)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "62 - Credito di addizionale regionale all’Irpef non rimb."
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001061
        '
        Me.txtDB001061.DecimalDigits = 2
        Me.txtDB001061.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001061.Location = New System.Drawing.Point(9, 53)
        Me.txtDB001061.Name = "txtDB001061"
        Me.txtDB001061.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001061.TabIndex = 1
        Me.txtDB001061.Text = "0,00"
        Me.txtDB001061.Value = 0R
        Me.txtDB001061.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001061.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 16)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(152, 34)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "61 - Credito Irpef non rimborsato"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox13
        '
        Me.UiGroupBox13.Controls.Add(Me.txtDB001058)
        Me.UiGroupBox13.Controls.Add(Me.Label43)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001057)
        Me.UiGroupBox13.Controls.Add(Me.Label44)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001056)
        Me.UiGroupBox13.Controls.Add(Me.Label45)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001055)
        Me.UiGroupBox13.Controls.Add(Me.Label54)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001054)
        Me.UiGroupBox13.Controls.Add(Me.Label55)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001053)
        Me.UiGroupBox13.Controls.Add(Me.Label56)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001052)
        Me.UiGroupBox13.Controls.Add(Me.Label57)
        Me.UiGroupBox13.Controls.Add(Me.txtDB001051)
        Me.UiGroupBox13.Controls.Add(Me.Label58)
        Me.UiGroupBox13.Location = New System.Drawing.Point(6, 19)
        Me.UiGroupBox13.Name = "UiGroupBox13"
        Me.UiGroupBox13.Size = New System.Drawing.Size(834, 135)
        Me.UiGroupBox13.TabIndex = 0
        Me.UiGroupBox13.Text = "ACCONTI 2014 CONIUGE"
        Me.UiGroupBox13.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001058
        '
        Me.txtDB001058.DecimalDigits = 2
        Me.txtDB001058.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001058.Location = New System.Drawing.Point(322, 111)
        Me.txtDB001058.Name = "txtDB001058"
        Me.txtDB001058.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001058.TabIndex = 15
        Me.txtDB001058.Text = "0,00"
        Me.txtDB001058.Value = 0R
        Me.txtDB001058.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001058.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(319, 74)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(152, 34)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "58 - Acconti cedolare secca sospesi"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001057
        '
        Me.txtDB001057.DecimalDigits = 2
        Me.txtDB001057.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001057.Location = New System.Drawing.Point(164, 111)
        Me.txtDB001057.Name = "txtDB001057"
        Me.txtDB001057.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001057.TabIndex = 13
        Me.txtDB001057.Text = "0,00"
        Me.txtDB001057.Value = 0R
        Me.txtDB001057.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001057.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(161, 74)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(152, 34)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "57 - Acconto addizionale comunale all’Irpef sospeso"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001056
        '
        Me.txtDB001056.DecimalDigits = 2
        Me.txtDB001056.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001056.Location = New System.Drawing.Point(9, 111)
        Me.txtDB001056.Name = "txtDB001056"
        Me.txtDB001056.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001056.TabIndex = 11
        Me.txtDB001056.Text = "0,00"
        Me.txtDB001056.Value = 0R
        Me.txtDB001056.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001056.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 74)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(152, 34)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "56 - Acconti Irpef sospesi"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001055
        '
        Me.txtDB001055.DecimalDigits = 2
        Me.txtDB001055.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001055.Location = New System.Drawing.Point(629, 51)
        Me.txtDB001055.Name = "txtDB001055"
        Me.txtDB001055.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001055.TabIndex = 9
        Me.txtDB001055.Text = "0,00"
        Me.txtDB001055.Value = 0R
        Me.txtDB001055.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001055.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(626, 14)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(152, 34)
        Me.Label54.TabIndex = 8
        Me.Label54.Text = "55 - Seconda o unica rata di acconto cedolare secca"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001054
        '
        Me.txtDB001054.DecimalDigits = 2
        Me.txtDB001054.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001054.Location = New System.Drawing.Point(474, 51)
        Me.txtDB001054.Name = "txtDB001054"
        Me.txtDB001054.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001054.TabIndex = 7
        Me.txtDB001054.Text = "0,00"
        Me.txtDB001054.Value = 0R
        Me.txtDB001054.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001054.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(471, 14)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(152, 34)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "54 - Prima rata di acconto cedolare secca"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001053
        '
        Me.txtDB001053.DecimalDigits = 2
        Me.txtDB001053.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001053.Location = New System.Drawing.Point(319, 51)
        Me.txtDB001053.Name = "txtDB001053"
        Me.txtDB001053.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001053.TabIndex = 5
        Me.txtDB001053.Text = "0,00"
        Me.txtDB001053.Value = 0R
        Me.txtDB001053.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001053.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(316, 32)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(152, 16)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "53 - Acconto addizionale comunale all’Irpef"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001052
        '
        Me.txtDB001052.DecimalDigits = 2
        Me.txtDB001052.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001052.Location = New System.Drawing.Point(164, 51)
        Me.txtDB001052.Name = "txtDB001052"
        Me.txtDB001052.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001052.TabIndex = 3
        Me.txtDB001052.Text = "0,00"
        Me.txtDB001052.Value = 0R
        Me.txtDB001052.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001052.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(161, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(152, 34)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "52 - Secondo o unico acconto Irpef trattenuto nell’anno"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001051
        '
        Me.txtDB001051.DecimalDigits = 2
        Me.txtDB001051.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001051.Location = New System.Drawing.Point(9, 51)
        Me.txtDB001051.Name = "txtDB001051"
        Me.txtDB001051.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001051.TabIndex = 1
        Me.txtDB001051.Text = "0,00"
        Me.txtDB001051.Value = 0R
        Me.txtDB001051.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001051.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 14)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(152, 34)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "51 -Primo acconto Irpef trattenuto nell’anno"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox8
        '
        Me.UiGroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox8.Controls.Add(Me.txtDB001082)
        Me.UiGroupBox8.Controls.Add(Me.Label95)
        Me.UiGroupBox8.Controls.Add(Me.Label96)
        Me.UiGroupBox8.Controls.Add(Me.cmbDB001081)
        Me.UiGroupBox8.Controls.Add(Me.txtDB001080)
        Me.UiGroupBox8.Controls.Add(Me.Label97)
        Me.UiGroupBox8.Controls.Add(Me.Label98)
        Me.UiGroupBox8.Controls.Add(Me.cmbDB001079)
        Me.UiGroupBox8.Controls.Add(Me.txtDB001078)
        Me.UiGroupBox8.Controls.Add(Me.Label99)
        Me.UiGroupBox8.Controls.Add(Me.Label100)
        Me.UiGroupBox8.Controls.Add(Me.cmbDB001077)
        Me.UiGroupBox8.Controls.Add(Me.txtDB001076)
        Me.UiGroupBox8.Controls.Add(Me.Label93)
        Me.UiGroupBox8.Controls.Add(Me.Label94)
        Me.UiGroupBox8.Controls.Add(Me.cmbDB001075)
        Me.UiGroupBox8.Controls.Add(Me.txtDB001074)
        Me.UiGroupBox8.Controls.Add(Me.Label91)
        Me.UiGroupBox8.Controls.Add(Me.Label92)
        Me.UiGroupBox8.Controls.Add(Me.cmbDB001073)
        Me.UiGroupBox8.Controls.Add(Me.txtDB001072)
        Me.UiGroupBox8.Controls.Add(Me.Label90)
        Me.UiGroupBox8.Controls.Add(Me.Label89)
        Me.UiGroupBox8.Controls.Add(Me.cmbDB001071)
        Me.UiGroupBox8.Location = New System.Drawing.Point(6, 330)
        Me.UiGroupBox8.Name = "UiGroupBox8"
        Me.UiGroupBox8.Size = New System.Drawing.Size(834, 112)
        Me.UiGroupBox8.TabIndex = 3
        Me.UiGroupBox8.Text = "ONERI"
        Me.UiGroupBox8.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001082
        '
        Me.txtDB001082.DecimalDigits = 2
        Me.txtDB001082.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001082.Location = New System.Drawing.Point(699, 81)
        Me.txtDB001082.Name = "txtDB001082"
        Me.txtDB001082.Size = New System.Drawing.Size(90, 20)
        Me.txtDB001082.TabIndex = 23
        Me.txtDB001082.Text = "0,00"
        Me.txtDB001082.Value = 0
        Me.txtDB001082.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDB001082.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(696, 60)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(93, 16)
        Me.Label95.TabIndex = 22
        Me.Label95.Text = "82 - Importo"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(530, 60)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(100, 16)
        Me.Label96.TabIndex = 20
        Me.Label96.Text = "81 - Codice onere"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001081
        '
        Me.cmbDB001081.Location = New System.Drawing.Point(533, 81)
        Me.cmbDB001081.Name = "cmbDB001081"
        Me.cmbDB001081.Size = New System.Drawing.Size(160, 20)
        Me.cmbDB001081.TabIndex = 21
        Me.cmbDB001081.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001080
        '
        Me.txtDB001080.DecimalDigits = 2
        Me.txtDB001080.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001080.Location = New System.Drawing.Point(437, 81)
        Me.txtDB001080.Name = "txtDB001080"
        Me.txtDB001080.Size = New System.Drawing.Size(90, 20)
        Me.txtDB001080.TabIndex = 19
        Me.txtDB001080.Text = "0,00"
        Me.txtDB001080.Value = 0
        Me.txtDB001080.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDB001080.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(434, 60)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(93, 16)
        Me.Label97.TabIndex = 18
        Me.Label97.Text = "80 - Importo"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(268, 60)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(100, 16)
        Me.Label98.TabIndex = 16
        Me.Label98.Text = "79 - Codice onere"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001079
        '
        Me.cmbDB001079.Location = New System.Drawing.Point(271, 81)
        Me.cmbDB001079.Name = "cmbDB001079"
        Me.cmbDB001079.Size = New System.Drawing.Size(160, 20)
        Me.cmbDB001079.TabIndex = 17
        Me.cmbDB001079.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001078
        '
        Me.txtDB001078.DecimalDigits = 2
        Me.txtDB001078.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001078.Location = New System.Drawing.Point(175, 81)
        Me.txtDB001078.Name = "txtDB001078"
        Me.txtDB001078.Size = New System.Drawing.Size(90, 20)
        Me.txtDB001078.TabIndex = 15
        Me.txtDB001078.Text = "0,00"
        Me.txtDB001078.Value = 0
        Me.txtDB001078.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDB001078.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(172, 60)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(93, 16)
        Me.Label99.TabIndex = 14
        Me.Label99.Text = "78 - Importo"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(6, 60)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(100, 16)
        Me.Label100.TabIndex = 12
        Me.Label100.Text = "77 - Codice onere"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001077
        '
        Me.cmbDB001077.Location = New System.Drawing.Point(9, 81)
        Me.cmbDB001077.Name = "cmbDB001077"
        Me.cmbDB001077.Size = New System.Drawing.Size(160, 20)
        Me.cmbDB001077.TabIndex = 13
        Me.cmbDB001077.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001076
        '
        Me.txtDB001076.DecimalDigits = 2
        Me.txtDB001076.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001076.Location = New System.Drawing.Point(699, 37)
        Me.txtDB001076.Name = "txtDB001076"
        Me.txtDB001076.Size = New System.Drawing.Size(90, 20)
        Me.txtDB001076.TabIndex = 11
        Me.txtDB001076.Text = "0,00"
        Me.txtDB001076.Value = 0
        Me.txtDB001076.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDB001076.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(696, 16)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(93, 16)
        Me.Label93.TabIndex = 10
        Me.Label93.Text = "76 - Importo"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(530, 16)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(100, 16)
        Me.Label94.TabIndex = 8
        Me.Label94.Text = "75 - Codice onere"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001075
        '
        Me.cmbDB001075.Location = New System.Drawing.Point(533, 37)
        Me.cmbDB001075.Name = "cmbDB001075"
        Me.cmbDB001075.Size = New System.Drawing.Size(160, 20)
        Me.cmbDB001075.TabIndex = 9
        Me.cmbDB001075.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001074
        '
        Me.txtDB001074.DecimalDigits = 2
        Me.txtDB001074.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001074.Location = New System.Drawing.Point(437, 37)
        Me.txtDB001074.Name = "txtDB001074"
        Me.txtDB001074.Size = New System.Drawing.Size(90, 20)
        Me.txtDB001074.TabIndex = 7
        Me.txtDB001074.Text = "0,00"
        Me.txtDB001074.Value = 0
        Me.txtDB001074.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDB001074.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(434, 16)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(93, 16)
        Me.Label91.TabIndex = 6
        Me.Label91.Text = "74 - Importo"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(268, 16)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(100, 16)
        Me.Label92.TabIndex = 4
        Me.Label92.Text = "73 - Codice onere"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001073
        '
        Me.cmbDB001073.Location = New System.Drawing.Point(271, 37)
        Me.cmbDB001073.Name = "cmbDB001073"
        Me.cmbDB001073.Size = New System.Drawing.Size(160, 20)
        Me.cmbDB001073.TabIndex = 5
        Me.cmbDB001073.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001072
        '
        Me.txtDB001072.DecimalDigits = 2
        Me.txtDB001072.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001072.Location = New System.Drawing.Point(175, 37)
        Me.txtDB001072.Name = "txtDB001072"
        Me.txtDB001072.Size = New System.Drawing.Size(90, 20)
        Me.txtDB001072.TabIndex = 3
        Me.txtDB001072.Text = "0,00"
        Me.txtDB001072.Value = 0
        Me.txtDB001072.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDB001072.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(172, 16)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(93, 16)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "72 - Importo"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(6, 16)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(100, 16)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "71 - Codice onere"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001071
        '
        Me.cmbDB001071.Location = New System.Drawing.Point(9, 37)
        Me.cmbDB001071.Name = "cmbDB001071"
        Me.cmbDB001071.Size = New System.Drawing.Size(160, 20)
        Me.cmbDB001071.TabIndex = 1
        Me.cmbDB001071.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.UiGroupBox19)
        Me.UiTabPage3.Key = "UiTabPage3"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "DATI FISCALI pag.3"
        '
        'UiGroupBox19
        '
        Me.UiGroupBox19.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox19.Controls.Add(Me.UiGroupBox20)
        Me.UiGroupBox19.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox19.Name = "UiGroupBox19"
        Me.UiGroupBox19.Size = New System.Drawing.Size(851, 530)
        Me.UiGroupBox19.TabIndex = 0
        Me.UiGroupBox19.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        Me.UiGroupBox19.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'UiGroupBox20
        '
        Me.UiGroupBox20.Controls.Add(Me.UiGroupBox21)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001116)
        Me.UiGroupBox20.Controls.Add(Me.Label118)
        Me.UiGroupBox20.Controls.Add(Me.cmbDB001115)
        Me.UiGroupBox20.Controls.Add(Me.Label116)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001118)
        Me.UiGroupBox20.Controls.Add(Me.Label117)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001117)
        Me.UiGroupBox20.Controls.Add(Me.Label111)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001114)
        Me.UiGroupBox20.Controls.Add(Me.Label112)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001113)
        Me.UiGroupBox20.Controls.Add(Me.Label113)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001112)
        Me.UiGroupBox20.Controls.Add(Me.Label114)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001111)
        Me.UiGroupBox20.Controls.Add(Me.Label115)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001110)
        Me.UiGroupBox20.Controls.Add(Me.Label109)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001109)
        Me.UiGroupBox20.Controls.Add(Me.Label110)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001108)
        Me.UiGroupBox20.Controls.Add(Me.Label101)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001107)
        Me.UiGroupBox20.Controls.Add(Me.Label102)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001106)
        Me.UiGroupBox20.Controls.Add(Me.Label103)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001105)
        Me.UiGroupBox20.Controls.Add(Me.Label104)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001104)
        Me.UiGroupBox20.Controls.Add(Me.Label105)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001103)
        Me.UiGroupBox20.Controls.Add(Me.Label106)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001102)
        Me.UiGroupBox20.Controls.Add(Me.Label107)
        Me.UiGroupBox20.Controls.Add(Me.txtDB001101)
        Me.UiGroupBox20.Controls.Add(Me.Label108)
        Me.UiGroupBox20.Location = New System.Drawing.Point(6, 19)
        Me.UiGroupBox20.Name = "UiGroupBox20"
        Me.UiGroupBox20.Size = New System.Drawing.Size(834, 322)
        Me.UiGroupBox20.TabIndex = 0
        Me.UiGroupBox20.Text = "DETRAZIONI E CREDITI"
        Me.UiGroupBox20.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'UiGroupBox21
        '
        Me.UiGroupBox21.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox21.Controls.Add(Me.txtDB001121)
        Me.UiGroupBox21.Controls.Add(Me.Label120)
        Me.UiGroupBox21.Controls.Add(Me.txtDB001120)
        Me.UiGroupBox21.Controls.Add(Me.Label121)
        Me.UiGroupBox21.Controls.Add(Me.Label119)
        Me.UiGroupBox21.Controls.Add(Me.cmbDB001119)
        Me.UiGroupBox21.Location = New System.Drawing.Point(9, 257)
        Me.UiGroupBox21.Name = "UiGroupBox21"
        Me.UiGroupBox21.Size = New System.Drawing.Size(537, 56)
        Me.UiGroupBox21.TabIndex = 36
        Me.UiGroupBox21.Text = "CREDITO BONUS IRPEF"
        Me.UiGroupBox21.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001121
        '
        Me.txtDB001121.DecimalDigits = 2
        Me.txtDB001121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001121.Location = New System.Drawing.Point(377, 30)
        Me.txtDB001121.Name = "txtDB001121"
        Me.txtDB001121.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001121.TabIndex = 5
        Me.txtDB001121.Text = "0,00"
        Me.txtDB001121.Value = 0R
        Me.txtDB001121.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001121.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(377, 10)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(152, 18)
        Me.Label120.TabIndex = 4
        Me.Label120.Text = "121 - Bonus non erogato"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001120
        '
        Me.txtDB001120.DecimalDigits = 2
        Me.txtDB001120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001120.Location = New System.Drawing.Point(222, 30)
        Me.txtDB001120.Name = "txtDB001120"
        Me.txtDB001120.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001120.TabIndex = 3
        Me.txtDB001120.Text = "0,00"
        Me.txtDB001120.Value = 0R
        Me.txtDB001120.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB001120.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(219, 10)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(152, 18)
        Me.Label121.TabIndex = 2
        Me.Label121.Text = "120 - Bonus erogato"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(6, 14)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(99, 13)
        Me.Label119.TabIndex = 0
        Me.Label119.Text = "119 - Codice bonus"
        '
        'cmbDB001119
        '
        Me.cmbDB001119.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbDB001119.Location = New System.Drawing.Point(6, 30)
        Me.cmbDB001119.Name = "cmbDB001119"
        Me.cmbDB001119.Size = New System.Drawing.Size(207, 20)
        Me.cmbDB001119.TabIndex = 1
        Me.cmbDB001119.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001116
        '
        Me.txtDB001116.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB001116.Location = New System.Drawing.Point(231, 230)
        Me.txtDB001116.MaxLength = 4
        Me.txtDB001116.Name = "txtDB001116"
        Me.txtDB001116.Size = New System.Drawing.Size(60, 20)
        Me.txtDB001116.TabIndex = 31
        Me.txtDB001116.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.txtDB001116.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(9, 215)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(127, 13)
        Me.Label118.TabIndex = 28
        Me.Label118.Text = "115 - Codice Stato estero"
        '
        'cmbDB001115
        '
        Me.cmbDB001115.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbDB001115.Location = New System.Drawing.Point(9, 231)
        Me.cmbDB001115.Name = "cmbDB001115"
        Me.cmbDB001115.Size = New System.Drawing.Size(207, 20)
        Me.cmbDB001115.TabIndex = 29
        Me.cmbDB001115.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(197, 194)
    End Sub

End Class

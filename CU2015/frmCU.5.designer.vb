Partial Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCU))
        Me.UiGroupBox16.Controls.Add(Me.txtDB001151)
        Me.UiGroupBox16.Controls.Add(Me.Label136)
        Me.UiGroupBox16.Controls.Add(Me.Label133)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001150)
        Me.UiGroupBox16.Controls.Add(Me.Label132)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001149)
        Me.UiGroupBox16.Controls.Add(Me.Label131)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001148)
        Me.UiGroupBox16.Controls.Add(Me.Label128)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001147)
        Me.UiGroupBox16.Controls.Add(Me.Label129)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001146)
        Me.UiGroupBox16.Controls.Add(Me.Label130)
        Me.UiGroupBox16.Controls.Add(Me.Label127)
        Me.UiGroupBox16.Controls.Add(Me.Label126)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001145)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001144)
        Me.UiGroupBox16.Controls.Add(Me.Label125)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001143)
        Me.UiGroupBox16.Controls.Add(Me.Label122)
        Me.UiGroupBox16.Controls.Add(Me.txtDB001142)
        Me.UiGroupBox16.Controls.Add(Me.Label123)
        Me.UiGroupBox16.Controls.Add(Me.Label124)
        Me.UiGroupBox16.Controls.Add(Me.cmbDB001141)
        Me.UiGroupBox16.Location = New System.Drawing.Point(6, 19)
        Me.UiGroupBox16.Name = "UiGroupBox16"
        Me.UiGroupBox16.Size = New System.Drawing.Size(839, 217)
        Me.UiGroupBox16.TabIndex = 0
        Me.UiGroupBox16.Text = "PREVIDENZA COMPLEMENTARE"
        Me.UiGroupBox16.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001153
        '
        Me.txtDB001153.DecimalDigits = 2
        Me.txtDB001153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001153.Location = New System.Drawing.Point(319, 192)
        Me.txtDB001153.Name = "txtDB001153"
        Me.txtDB001153.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001153.TabIndex = 27
        Me.txtDB001153.Text = "0,00"
        Me.txtDB001153.Value = CType(0R, Object)
        Me.txtDB001153.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001153.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(316, 175)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(152, 14)
        Me.Label134.TabIndex = 26
        Me.Label134.Text = "153 - Non dedotti"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001152
        '
        Me.txtDB001152.DecimalDigits = 2
        Me.txtDB001152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001152.Location = New System.Drawing.Point(164, 192)
        Me.txtDB001152.Name = "txtDB001152"
        Me.txtDB001152.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001152.TabIndex = 25
        Me.txtDB001152.Text = "0,00"
        Me.txtDB001152.Value = CType(0R, Object)
        Me.txtDB001152.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001152.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(161, 175)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(152, 14)
        Me.Label135.TabIndex = 24
        Me.Label135.Text = "152 - Dedotti"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001151
        '
        Me.txtDB001151.DecimalDigits = 2
        Me.txtDB001151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001151.Location = New System.Drawing.Point(9, 192)
        Me.txtDB001151.Name = "txtDB001151"
        Me.txtDB001151.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001151.TabIndex = 23
        Me.txtDB001151.Text = "0,00"
        Me.txtDB001151.Value = CType(0R, Object)
        Me.txtDB001151.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001151.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(6, 175)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(152, 14)
        Me.Label136.TabIndex = 22
        Me.Label136.Text = "151 - Versati"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(12, 162)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(827, 13)
        Me.Label133.TabIndex = 21
        Me.Label133.Text = resources.GetString("Label133.Text")
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001150
        '
        Me.txtDB001150.DecimalDigits = 0
        Me.txtDB001150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001150.Location = New System.Drawing.Point(653, 139)
        Me.txtDB001150.Name = "txtDB001150"
        Me.txtDB001150.Size = New System.Drawing.Size(45, 20)
        Me.txtDB001150.TabIndex = 20
        Me.txtDB001150.Text = "0"
        Me.txtDB001150.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDB001150.Value = CType(0, Object)
        Me.txtDB001150.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Integer]
        Me.txtDB001150.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(626, 102)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(102, 34)
        Me.Label132.TabIndex = 19
        Me.Label132.Text = "150 - Annui residui"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001149
        '
        Me.txtDB001149.DecimalDigits = 2
        Me.txtDB001149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001149.Location = New System.Drawing.Point(474, 139)
        Me.txtDB001149.Name = "txtDB001149"
        Me.txtDB001149.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001149.TabIndex = 18
        Me.txtDB001149.Text = "0,00"
        Me.txtDB001149.Value = CType(0R, Object)
        Me.txtDB001149.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001149.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(471, 102)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(152, 34)
        Me.Label131.TabIndex = 17
        Me.Label131.Text = "149 - Differenziale"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001148
        '
        Me.txtDB001148.DecimalDigits = 2
        Me.txtDB001148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001148.Location = New System.Drawing.Point(319, 139)
        Me.txtDB001148.Name = "txtDB001148"
        Me.txtDB001148.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001148.TabIndex = 16
        Me.txtDB001148.Text = "0,00"
        Me.txtDB001148.Value = CType(0R, Object)
        Me.txtDB001148.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001148.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(316, 102)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(152, 34)
        Me.Label128.TabIndex = 15
        Me.Label128.Text = "148 - Importo totale"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001147
        '
        Me.txtDB001147.DecimalDigits = 2
        Me.txtDB001147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001147.Location = New System.Drawing.Point(164, 139)
        Me.txtDB001147.Name = "txtDB001147"
        Me.txtDB001147.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001147.TabIndex = 14
        Me.txtDB001147.Text = "0,00"
        Me.txtDB001147.Value = CType(0R, Object)
        Me.txtDB001147.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001147.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(161, 102)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(152, 34)
        Me.Label129.TabIndex = 13
        Me.Label129.Text = "147 - Imp. ecc. esclusi dai redditi di cui ai punti 1, 3, 4 e 5"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001146
        '
        Me.txtDB001146.DecimalDigits = 2
        Me.txtDB001146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001146.Location = New System.Drawing.Point(9, 139)
        Me.txtDB001146.Name = "txtDB001146"
        Me.txtDB001146.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001146.TabIndex = 12
        Me.txtDB001146.Text = "0,00"
        Me.txtDB001146.Value = CType(0R, Object)
        Me.txtDB001146.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001146.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(6, 102)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(152, 34)
        Me.Label130.TabIndex = 11
        Me.Label130.Text = "146 - Versati nell’anno"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(6, 89)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(827, 13)
        Me.Label127.TabIndex = 10
        Me.Label127.Text = "                                                            CONTRIBUTI PREVIDENZA COMPLEMENTARE LAVORATORI DI PRIMA OCCUPAZIONE                                                            "
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(736, 16)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(93, 43)
        Me.Label126.TabIndex = 8
        Me.Label126.Text = "145 - Data iscrizione al fondo"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001145
        '
        Me.txtDB001145.Location = New System.Drawing.Point(734, 62)
        Me.txtDB001145.Mask = "00/00/0000"
        Me.txtDB001145.MaxLength = 10
        Me.txtDB001145.Name = "txtDB001145"
        Me.txtDB001145.Numeric = True
        Me.txtDB001145.Size = New System.Drawing.Size(99, 20)
        Me.txtDB001145.TabIndex = 9
        Me.txtDB001145.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDB001145.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB001144
        '
        Me.txtDB001144.DecimalDigits = 2
        Me.txtDB001144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001144.Location = New System.Drawing.Point(579, 62)
        Me.txtDB001144.Name = "txtDB001144"
        Me.txtDB001144.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001144.TabIndex = 7
        Me.txtDB001144.Text = "0,00"
        Me.txtDB001144.Value = CType(0R, Object)
        Me.txtDB001144.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001144.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(576, 10)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(152, 49)
        Me.Label125.TabIndex = 6
        Me.Label125.Text = "144 - TFR destinato al fondo"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001143
        '
        Me.txtDB001143.DecimalDigits = 2
        Me.txtDB001143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001143.Location = New System.Drawing.Point(424, 62)
        Me.txtDB001143.Name = "txtDB001143"
        Me.txtDB001143.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001143.TabIndex = 5
        Me.txtDB001143.Text = "0,00"
        Me.txtDB001143.Value = CType(0R, Object)
        Me.txtDB001143.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001143.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(424, 10)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(152, 48)
        Me.Label122.TabIndex = 4
        Me.Label122.Text = "143 - Contr. prev. compl. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non dedotti dai redditi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di cui ai punti 1, 3, 4 e 5"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001142
        '
        Me.txtDB001142.DecimalDigits = 2
        Me.txtDB001142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001142.Location = New System.Drawing.Point(269, 62)
        Me.txtDB001142.Name = "txtDB001142"
        Me.txtDB001142.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001142.TabIndex = 3
        Me.txtDB001142.Text = "0,00"
        Me.txtDB001142.Value = CType(0R, Object)
        Me.txtDB001142.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001142.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(281, 10)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(137, 49)
        Me.Label123.TabIndex = 2
        Me.Label123.Text = "142 - Contr. prev. compl. dedotti dai redditi di cui ai punti 1, 3, 4 e 5"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(6, 45)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(162, 13)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "141 - Previdenza complementare"
        '
        'cmbDB001141
        '
        Me.cmbDB001141.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbDB001141.Location = New System.Drawing.Point(6, 62)
        Me.cmbDB001141.Name = "cmbDB001141"
        Me.cmbDB001141.Size = New System.Drawing.Size(257, 20)
        Me.cmbDB001141.TabIndex = 1
        Me.cmbDB001141.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.UiGroupBox18)
        Me.UiTabPage5.Key = "UiTabPage5"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage5.TabStop = True
        Me.UiTabPage5.Text = "DATI FISCALI pag.5"
        '
        'UiGroupBox18
        '
        Me.UiGroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox18.Controls.Add(Me.UiGroupBox30)
        Me.UiGroupBox18.Controls.Add(Me.UiGroupBox29)
        Me.UiGroupBox18.Controls.Add(Me.UiGroupBox28)
        Me.UiGroupBox18.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox18.Name = "UiGroupBox18"
        Me.UiGroupBox18.Size = New System.Drawing.Size(846, 530)
        Me.UiGroupBox18.TabIndex = 0
        Me.UiGroupBox18.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        Me.UiGroupBox18.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'UiGroupBox30
        '
        Me.UiGroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox30.Controls.Add(Me.txtDB001264)
        Me.UiGroupBox30.Controls.Add(Me.Label167)
        Me.UiGroupBox30.Controls.Add(Me.txtDB001263)
        Me.UiGroupBox30.Controls.Add(Me.Label168)
        Me.UiGroupBox30.Controls.Add(Me.txtDB001262)
        Me.UiGroupBox30.Controls.Add(Me.Label169)
        Me.UiGroupBox30.Controls.Add(Me.txtDB001261)
        Me.UiGroupBox30.Controls.Add(Me.Label170)
        Me.UiGroupBox30.Location = New System.Drawing.Point(6, 272)
        Me.UiGroupBox30.Name = "UiGroupBox30"
        Me.UiGroupBox30.Size = New System.Drawing.Size(834, 86)
        Me.UiGroupBox30.TabIndex = 2
        Me.UiGroupBox30.Text = "COMPENSI RELATIVI AGLI ANNI PRECEDENTI SOGGETTI A TASSAZIONE SEPARATA (da non ind" & _
            "icare nella dichiarazione dei redditi)"
        Me.UiGroupBox30.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001264
        '
        Me.txtDB001264.DecimalDigits = 2
        Me.txtDB001264.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001264.Location = New System.Drawing.Point(474, 60)
        Me.txtDB001264.Name = "txtDB001264"
        Me.txtDB001264.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001264.TabIndex = 7
        Me.txtDB001264.Text = "0,00"
        Me.txtDB001264.Value = CType(0R, Object)
        Me.txtDB001264.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001264.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(471, 16)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(152, 41)
        Me.Label167.TabIndex = 6
        Me.Label167.Text = "264 - Totale ritenute sospese"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001263
        '
        Me.txtDB001263.DecimalDigits = 2
        Me.txtDB001263.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001263.Location = New System.Drawing.Point(319, 60)
        Me.txtDB001263.Name = "txtDB001263"
        Me.txtDB001263.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001263.TabIndex = 5
        Me.txtDB001263.Text = "0,00"
        Me.txtDB001263.Value = CType(0R, Object)
        Me.txtDB001263.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001263.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(316, 16)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(152, 41)
        Me.Label168.TabIndex = 4
        Me.Label168.Text = "263 - Totale ritenute operate"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001262
        '
        Me.txtDB001262.DecimalDigits = 2
        Me.txtDB001262.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001262.Location = New System.Drawing.Point(164, 60)
        Me.txtDB001262.Name = "txtDB001262"
        Me.txtDB001262.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001262.TabIndex = 3
        Me.txtDB001262.Text = "0,00"
        Me.txtDB001262.Value = CType(0R, Object)
        Me.txtDB001262.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001262.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(161, 16)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(152, 41)
        Me.Label169.TabIndex = 2
        Me.Label169.Text = "262 - Totale compensi arretrati per i quali non è possibile fruire delle detrazio" & _
            "ni"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001261
        '
        Me.txtDB001261.DecimalDigits = 2
        Me.txtDB001261.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001261.Location = New System.Drawing.Point(9, 60)
        Me.txtDB001261.Name = "txtDB001261"
        Me.txtDB001261.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001261.TabIndex = 1
        Me.txtDB001261.Text = "0,00"
        Me.txtDB001261.Value = CType(0R, Object)
        Me.txtDB001261.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001261.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(6, 16)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(152, 41)
        Me.Label170.TabIndex = 0
        Me.Label170.Text = "261 - Totale compensi arretrati per i quali è possibile fruire delle detrazioni"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox29
        '
        Me.UiGroupBox29.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox29.Controls.Add(Me.txtDB001246)
        Me.UiGroupBox29.Controls.Add(Me.Label166)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001245)
        Me.UiGroupBox29.Controls.Add(Me.Label165)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001244)
        Me.UiGroupBox29.Controls.Add(Me.Label164)
        Me.UiGroupBox29.Controls.Add(Me.Label160)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001243)
        Me.UiGroupBox29.Controls.Add(Me.Label161)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001242)
        Me.UiGroupBox29.Controls.Add(Me.Label162)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001241)
        Me.UiGroupBox29.Controls.Add(Me.Label163)
        Me.UiGroupBox29.Controls.Add(Me.Label156)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001223)
        Me.UiGroupBox29.Controls.Add(Me.Label157)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001222)
        Me.UiGroupBox29.Controls.Add(Me.Label158)
        Me.UiGroupBox29.Controls.Add(Me.txtDB001221)
        Me.UiGroupBox29.Controls.Add(Me.Label159)
        Me.UiGroupBox29.Location = New System.Drawing.Point(6, 98)
        Me.UiGroupBox29.Name = "UiGroupBox29"
        Me.UiGroupBox29.Size = New System.Drawing.Size(834, 168)
        Me.UiGroupBox29.TabIndex = 1
        Me.UiGroupBox29.Text = "REDDITI ASSOGGETTATI A RITENUTA A TITOLO DI IMPOSTA"
        Me.UiGroupBox29.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDB001246
        '
        Me.txtDB001246.DecimalDigits = 2
        Me.txtDB001246.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001246.Location = New System.Drawing.Point(67, 139)
        Me.txtDB001246.Name = "txtDB001246"
        Me.txtDB001246.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001246.TabIndex = 19
        Me.txtDB001246.Text = "0,00"
        Me.txtDB001246.Value = CType(0R, Object)
        Me.txtDB001246.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001246.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(6, 122)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(265, 14)
        Me.Label166.TabIndex = 18
        Me.Label166.Text = "246 - Totale addizionale regionale dell’irpef sospesa"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001245
        '
        Me.txtDB001245.DecimalDigits = 2
        Me.txtDB001245.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001245.Location = New System.Drawing.Point(654, 99)
        Me.txtDB001245.Name = "txtDB001245"
        Me.txtDB001245.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001245.TabIndex = 17
        Me.txtDB001245.Text = "0,00"
        Me.txtDB001245.Value = CType(0R, Object)
        Me.txtDB001245.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001245.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.Transparent
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(637, 82)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(179, 14)
        Me.Label165.TabIndex = 16
        Me.Label165.Text = "245 - Totale ritenute irpef sospese"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001244
        '
        Me.txtDB001244.DecimalDigits = 2
        Me.txtDB001244.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001244.Location = New System.Drawing.Point(476, 99)
        Me.txtDB001244.Name = "txtDB001244"
        Me.txtDB001244.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001244.TabIndex = 15
        Me.txtDB001244.Text = "0,00"
        Me.txtDB001244.Value = CType(0R, Object)
        Me.txtDB001244.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001244.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(473, 82)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(152, 14)
        Me.Label164.TabIndex = 14
        Me.Label164.Text = "244 - Addizionale regionale all’Irpef"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label160
        '
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(6, 69)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(797, 13)
        Me.Label160.TabIndex = 7
        Me.Label160.Text = resources.GetString("Label160.Text")
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001243
        '
        Me.txtDB001243.DecimalDigits = 2
        Me.txtDB001243.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001243.Location = New System.Drawing.Point(319, 99)
        Me.txtDB001243.Name = "txtDB001243"
        Me.txtDB001243.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001243.TabIndex = 13
        Me.txtDB001243.Text = "0,00"
        Me.txtDB001243.Value = CType(0R, Object)
        Me.txtDB001243.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001243.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(316, 82)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(152, 14)
        Me.Label161.TabIndex = 12
        Me.Label161.Text = "243 - Ritenute Irpef"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001242
        '
        Me.txtDB001242.DecimalDigits = 2
        Me.txtDB001242.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001242.Location = New System.Drawing.Point(164, 99)
        Me.txtDB001242.Name = "txtDB001242"
        Me.txtDB001242.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001242.TabIndex = 11
        Me.txtDB001242.Text = "0,00"
        Me.txtDB001242.Value = CType(0R, Object)
        Me.txtDB001242.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001242.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(161, 82)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(152, 14)
        Me.Label162.TabIndex = 10
        Me.Label162.Text = "242 - Quota imponibile"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001241
        '
        Me.txtDB001241.DecimalDigits = 2
        Me.txtDB001241.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001241.Location = New System.Drawing.Point(9, 99)
        Me.txtDB001241.Name = "txtDB001241"
        Me.txtDB001241.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001241.TabIndex = 9
        Me.txtDB001241.Text = "0,00"
        Me.txtDB001241.Value = CType(0R, Object)
        Me.txtDB001241.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001241.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(6, 82)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(152, 14)
        Me.Label163.TabIndex = 8
        Me.Label163.Text = "241 - Quota esente"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label156
        '
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(6, 16)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(462, 13)
        Me.Label156.TabIndex = 0
        Me.Label156.Text = "                  REDDITI ASSOGGETTATI A RITENUTA A TITOLO DI IMPOSTA                  "
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001223
        '
        Me.txtDB001223.DecimalDigits = 2
        Me.txtDB001223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001223.Location = New System.Drawing.Point(319, 46)
        Me.txtDB001223.Name = "txtDB001223"
        Me.txtDB001223.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001223.TabIndex = 6
        Me.txtDB001223.Text = "0,00"
        Me.txtDB001223.Value = CType(0R, Object)
        Me.txtDB001223.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001223.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(316, 29)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(152, 14)
        Me.Label157.TabIndex = 5
        Me.Label157.Text = "223 - Tot rit. Irpef sospese"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001222
        '
        Me.txtDB001222.DecimalDigits = 2
        Me.txtDB001222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001222.Location = New System.Drawing.Point(164, 46)
        Me.txtDB001222.Name = "txtDB001222"
        Me.txtDB001222.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001222.TabIndex = 4
        Me.txtDB001222.Text = "0,00"
        Me.txtDB001222.Value = CType(0R, Object)
        Me.txtDB001222.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001222.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(161, 29)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(152, 14)
        Me.Label158.TabIndex = 3
        Me.Label158.Text = "222 - Totale ritenute Irpef"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001221
        '
        Me.txtDB001221.DecimalDigits = 2
        Me.txtDB001221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001221.Location = New System.Drawing.Point(9, 46)
        Me.txtDB001221.Name = "txtDB001221"
        Me.txtDB001221.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001221.TabIndex = 2
        Me.txtDB001221.Text = "0,00"
        Me.txtDB001221.Value = CType(0R, Object)
        Me.txtDB001221.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
        Me.txtDB001221.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(6, 29)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(152, 14)
        Me.Label159.TabIndex = 1
        Me.Label159.Text = "221 - Totale redditi"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox28
        '
        Me.UiGroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox28.Controls.Add(Me.chkDB001204)
        Me.UiGroupBox28.Controls.Add(Me.txtDB001205)
        Me.UiGroupBox28.Controls.Add(Me.Label152)
        Me.UiGroupBox28.Controls.Add(Me.txtDB001203)
        Me.UiGroupBox28.Controls.Add(Me.Label153)
        Me.UiGroupBox28.Controls.Add(Me.txtDB001202)
        Me.UiGroupBox28.Controls.Add(Me.Label154)
        Me.UiGroupBox28.Controls.Add(Me.txtDB001201)
        Me.UiGroupBox28.Controls.Add(Me.Label155)
        Me.UiGroupBox28.Location = New System.Drawing.Point(6, 19)
        Me.UiGroupBox28.Name = "UiGroupBox28"
        Me.UiGroupBox28.Size = New System.Drawing.Size(834, 73)
        Me.UiGroupBox28.TabIndex = 0
        Me.UiGroupBox28.Text = "SOMME EROGATE PER L’INCREMENTO DELLA PRODUTTIVITÀ DEL LAVORO"
        Me.UiGroupBox28.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'chkDB001204
        '
        Me.chkDB001204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB001204.Location = New System.Drawing.Point(474, 48)
        Me.chkDB001204.Name = "chkDB001204"
        Me.chkDB001204.Size = New System.Drawing.Size(151, 15)
        Me.chkDB001204.TabIndex = 6
        Me.chkDB001204.Text = "204 - Opzione ordinaria"
        Me.chkDB001204.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001205
        '
        Me.txtDB001205.DecimalDigits = 2
        Me.txtDB001205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001205.Location = New System.Drawing.Point(631, 46)
        Me.txtDB001205.Name = "txtDB001205"
        Me.txtDB001205.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001205.TabIndex = 8
        Me.txtDB001205.Text = "0,00"
        Me.txtDB001205.Value = CType(0R, Object)
        Me.txtDB001205.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyPositive
    End Sub
End Class

Partial Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCU))
        txtDB001205.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label152.BackColor = System.Drawing.Color.Transparent
        Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label152.Location = New System.Drawing.Point(628, 16)
        Label152.Name = "Label152"
        Label152.Size = New System.Drawing.Size(152, 27)
        Label152.TabIndex = 7
        Label152.Text = "205 - Redditi non imponibili art. 51, comma 6 del Tuir"
        Label152.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001203.DecimalDigits = 2
        txtDB001203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001203.Location = New System.Drawing.Point(319, 46)
        txtDB001203.Name = "txtDB001203"
        txtDB001203.Size = New System.Drawing.Size(149, 20)
        txtDB001203.TabIndex = 5
        txtDB001203.Text = "0,00"
        txtDB001203.Value = 0.0R
        txtDB001203.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001203.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label153.BackColor = System.Drawing.Color.Transparent
        Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label153.Location = New System.Drawing.Point(316, 16)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(152, 27)
        Label153.TabIndex = 4
        Label153.Text = "203 - Ritenute sospese"
        Label153.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001202.DecimalDigits = 2
        txtDB001202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001202.Location = New System.Drawing.Point(164, 46)
        txtDB001202.Name = "txtDB001202"
        txtDB001202.Size = New System.Drawing.Size(149, 20)
        txtDB001202.TabIndex = 3
        txtDB001202.Text = "0,00"
        txtDB001202.Value = 0.0R
        txtDB001202.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001202.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label154.BackColor = System.Drawing.Color.Transparent
        Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label154.Location = New System.Drawing.Point(161, 16)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(152, 27)
        Label154.TabIndex = 2
        Label154.Text = "202 - Totale ritenute operate"
        Label154.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001201.DecimalDigits = 2
        txtDB001201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001201.Location = New System.Drawing.Point(9, 46)
        txtDB001201.Name = "txtDB001201"
        txtDB001201.Size = New System.Drawing.Size(149, 20)
        txtDB001201.TabIndex = 1
        txtDB001201.Text = "0,00"
        txtDB001201.Value = 0.0R
        txtDB001201.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001201.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label155.BackColor = System.Drawing.Color.Transparent
        Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label155.Location = New System.Drawing.Point(6, 16)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(152, 27)
        Label155.TabIndex = 0
        Label155.Text = "201 - Totale redditi 2014"
        Label155.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UiTabPage6.Controls.Add(Me.UiGroupBox24)
        UiTabPage6.Key = "UiTabPage6"
        UiTabPage6.Location = New System.Drawing.Point(1, 39)
        UiTabPage6.Name = "UiTabPage6"
        UiTabPage6.Size = New System.Drawing.Size(861, 543)
        UiTabPage6.TabStop = True
        UiTabPage6.Text = "DATI FISCALI pag.6"
        UiGroupBox24.BackColor = System.Drawing.Color.Transparent
        UiGroupBox24.Controls.Add(Me.UiGroupBox32)
        UiGroupBox24.Controls.Add(Me.UiGroupBox31)
        UiGroupBox24.Location = New System.Drawing.Point(7, 3)
        UiGroupBox24.Name = "UiGroupBox24"
        UiGroupBox24.Size = New System.Drawing.Size(846, 537)
        UiGroupBox24.TabIndex = 0
        UiGroupBox24.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        UiGroupBox24.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        UiGroupBox32.BackColor = System.Drawing.Color.Transparent
        UiGroupBox32.Controls.Add(Me.txtDB001413)
        UiGroupBox32.Controls.Add(Me.Label206)
        UiGroupBox32.Controls.Add(Me.txtDB001412)
        UiGroupBox32.Controls.Add(Me.Label207)
        UiGroupBox32.Controls.Add(Me.txtDB001411)
        UiGroupBox32.Controls.Add(Me.Label208)
        UiGroupBox32.Controls.Add(Me.txtDB001410)
        UiGroupBox32.Controls.Add(Me.Label201)
        UiGroupBox32.Controls.Add(Me.txtDB001409)
        UiGroupBox32.Controls.Add(Me.Label202)
        UiGroupBox32.Controls.Add(Me.txtDB001408)
        UiGroupBox32.Controls.Add(Me.Label203)
        UiGroupBox32.Controls.Add(Me.txtDB001407)
        UiGroupBox32.Controls.Add(Me.Label204)
        UiGroupBox32.Controls.Add(Me.txtDB001406)
        UiGroupBox32.Controls.Add(Me.Label205)
        UiGroupBox32.Controls.Add(Me.txtDB001405)
        UiGroupBox32.Controls.Add(Me.Label196)
        UiGroupBox32.Controls.Add(Me.txtDB001404)
        UiGroupBox32.Controls.Add(Me.Label197)
        UiGroupBox32.Controls.Add(Me.txtDB001403)
        UiGroupBox32.Controls.Add(Me.Label198)
        UiGroupBox32.Controls.Add(Me.txtDB001402)
        UiGroupBox32.Controls.Add(Me.Label199)
        UiGroupBox32.Controls.Add(Me.txtDB001401)
        UiGroupBox32.Controls.Add(Me.Label200)
        UiGroupBox32.Location = New System.Drawing.Point(6, 352)
        UiGroupBox32.Name = "UiGroupBox32"
        UiGroupBox32.Size = New System.Drawing.Size(834, 179)
        UiGroupBox32.TabIndex = 1
        UiGroupBox32.Text = "TRATTAMENTO DI FINE RAPPORTO, INDENNITÀ EQUIPOLLENTI, ALTRE INDENNITÀ E PRESTAZI" & _
            "ONI IN FORMA DI CAPITALE SOGGETTE A TASS. SEPARATA"
        UiGroupBox32.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        txtDB001413.DecimalDigits = 2
        txtDB001413.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001413.Location = New System.Drawing.Point(319, 152)
        txtDB001413.Name = "txtDB001413"
        txtDB001413.Size = New System.Drawing.Size(149, 20)
        txtDB001413.TabIndex = 25
        txtDB001413.Text = "0,00"
        txtDB001413.Value = 0.0R
        txtDB001413.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001413.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label206.BackColor = System.Drawing.Color.Transparent
        Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label206.Location = New System.Drawing.Point(316, 122)
        Label206.Name = "Label206"
        Label206.Size = New System.Drawing.Size(152, 27)
        Label206.TabIndex = 24
        Label206.Text = "413 - TFR mat. dall’1/1/2007 e versato al fondo"
        Label206.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001412.DecimalDigits = 2
        txtDB001412.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001412.Location = New System.Drawing.Point(164, 152)
        txtDB001412.Name = "txtDB001412"
        txtDB001412.Size = New System.Drawing.Size(149, 20)
        txtDB001412.TabIndex = 23
        txtDB001412.Text = "0,00"
        txtDB001412.Value = 0.0R
        txtDB001412.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001412.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label207.BackColor = System.Drawing.Color.Transparent
        Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label207.Location = New System.Drawing.Point(161, 122)
        Label207.Name = "Label207"
        Label207.Size = New System.Drawing.Size(152, 27)
        Label207.TabIndex = 22
        Label207.Text = "412 - TFR mat. dall’1/1/2001 al 31/12/2006 e vers. al fondo"
        Label207.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001411.DecimalDigits = 2
        txtDB001411.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001411.Location = New System.Drawing.Point(9, 152)
        txtDB001411.Name = "txtDB001411"
        txtDB001411.Size = New System.Drawing.Size(149, 20)
        txtDB001411.TabIndex = 21
        txtDB001411.Text = "0,00"
        txtDB001411.Value = 0.0R
        txtDB001411.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001411.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label208.BackColor = System.Drawing.Color.Transparent
        Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label208.Location = New System.Drawing.Point(6, 122)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(152, 27)
        Label208.TabIndex = 20
        Label208.Text = "411 - TFR mat. fino al 31/12/2000 e ver. al f.do"
        Label208.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001410.DecimalDigits = 2
        txtDB001410.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001410.Location = New System.Drawing.Point(629, 99)
        txtDB001410.Name = "txtDB001410"
        txtDB001410.Size = New System.Drawing.Size(149, 20)
        txtDB001410.TabIndex = 19
        txtDB001410.Text = "0,00"
        txtDB001410.Value = 0.0R
        txtDB001410.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001410.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label201.BackColor = System.Drawing.Color.Transparent
        Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label201.Location = New System.Drawing.Point(626, 69)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(152, 27)
        Label201.TabIndex = 18
        Label201.Text = "410 - TFR maturato dall’ 1/1/2001 e rimasto in azienda"
        Label201.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001409.DecimalDigits = 2
        txtDB001409.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001409.Location = New System.Drawing.Point(474, 99)
        txtDB001409.Name = "txtDB001409"
        txtDB001409.Size = New System.Drawing.Size(149, 20)
        txtDB001409.TabIndex = 17
        txtDB001409.Text = "0,00"
        txtDB001409.Value = 0.0R
        txtDB001409.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001409.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label202.BackColor = System.Drawing.Color.Transparent
        Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label202.Location = New System.Drawing.Point(471, 69)
        Label202.Name = "Label202"
        Label202.Size = New System.Drawing.Size(152, 27)
        Label202.TabIndex = 16
        Label202.Text = "409 - TFR mat. fino al 31/12/2000 e rimasto in az."
        Label202.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001408.DecimalDigits = 2
        txtDB001408.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001408.Location = New System.Drawing.Point(319, 99)
        txtDB001408.Name = "txtDB001408"
        txtDB001408.Size = New System.Drawing.Size(149, 20)
        txtDB001408.TabIndex = 15
        txtDB001408.Text = "0,00"
        txtDB001408.Value = 0.0R
        txtDB001408.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001408.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label203.BackColor = System.Drawing.Color.Transparent
        Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label203.Location = New System.Drawing.Point(316, 69)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(152, 27)
        Label203.TabIndex = 14
        Label203.Text = "408 - Quota spett. per ind. erog. ai sensi art. 2122 c.c."
        Label203.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001407.DecimalDigits = 2
        txtDB001407.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001407.Location = New System.Drawing.Point(164, 99)
        txtDB001407.Name = "txtDB001407"
        txtDB001407.Size = New System.Drawing.Size(149, 20)
        txtDB001407.TabIndex = 13
        txtDB001407.Text = "0,00"
        txtDB001407.Value = 0.0R
        txtDB001407.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001407.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label204.BackColor = System.Drawing.Color.Transparent
        Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label204.Location = New System.Drawing.Point(161, 69)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(152, 27)
        Label204.TabIndex = 12
        Label204.Text = "407 - Ritenute di anni precedenti sospese"
        Label204.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001406.DecimalDigits = 2
        txtDB001406.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001406.Location = New System.Drawing.Point(9, 99)
        txtDB001406.Name = "txtDB001406"
        txtDB001406.Size = New System.Drawing.Size(149, 20)
        txtDB001406.TabIndex = 11
        txtDB001406.Text = "0,00"
        txtDB001406.Value = 0.0R
        txtDB001406.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001406.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label205.BackColor = System.Drawing.Color.Transparent
        Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label205.Location = New System.Drawing.Point(6, 69)
        Label205.Name = "Label205"
        Label205.Size = New System.Drawing.Size(152, 27)
        Label205.TabIndex = 10
        Label205.Text = "406 - Ritenute operate in anni precedenti"
        Label205.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001405.DecimalDigits = 2
        txtDB001405.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001405.Location = New System.Drawing.Point(629, 46)
        txtDB001405.Name = "txtDB001405"
        txtDB001405.Size = New System.Drawing.Size(149, 20)
        txtDB001405.TabIndex = 9
        txtDB001405.Text = "0,00"
        txtDB001405.Value = 0.0R
        txtDB001405.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001405.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label196.BackColor = System.Drawing.Color.Transparent
        Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label196.Location = New System.Drawing.Point(626, 16)
        Label196.Name = "Label196"
        Label196.Size = New System.Drawing.Size(152, 27)
        Label196.TabIndex = 8
        Label196.Text = "405 - Ritenute sospese"
        Label196.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001404.DecimalDigits = 2
        txtDB001404.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001404.Location = New System.Drawing.Point(474, 46)
        txtDB001404.Name = "txtDB001404"
        txtDB001404.Size = New System.Drawing.Size(149, 20)
        txtDB001404.TabIndex = 7
        txtDB001404.Text = "0,00"
        txtDB001404.Value = 0.0R
        txtDB001404.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001404.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label197.BackColor = System.Drawing.Color.Transparent
        Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label197.Location = New System.Drawing.Point(471, 16)
        Label197.Name = "Label197"
        Label197.Size = New System.Drawing.Size(152, 27)
        Label197.TabIndex = 6
        Label197.Text = "404 - Ritenuta netta operata nell’anno"
        Label197.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001403.DecimalDigits = 2
        txtDB001403.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001403.Location = New System.Drawing.Point(319, 46)
        txtDB001403.Name = "txtDB001403"
        txtDB001403.Size = New System.Drawing.Size(149, 20)
        txtDB001403.TabIndex = 5
        txtDB001403.Text = "0,00"
        txtDB001403.Value = 0.0R
        txtDB001403.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001403.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label198.BackColor = System.Drawing.Color.Transparent
        Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label198.Location = New System.Drawing.Point(316, 16)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(152, 27)
        Label198.TabIndex = 4
        Label198.Text = "403 - Detrazione"
        Label198.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001402.DecimalDigits = 2
        txtDB001402.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001402.Location = New System.Drawing.Point(164, 46)
        txtDB001402.Name = "txtDB001402"
        txtDB001402.Size = New System.Drawing.Size(149, 20)
        txtDB001402.TabIndex = 3
        txtDB001402.Text = "0,00"
        txtDB001402.Value = 0.0R
        txtDB001402.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001402.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label199.BackColor = System.Drawing.Color.Transparent
        Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label199.Location = New System.Drawing.Point(161, 16)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(152, 27)
        Label199.TabIndex = 2
        Label199.Text = "402 - Acconti ed anticipazioni erogati in anni precedenti"
        Label199.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001401.DecimalDigits = 2
        txtDB001401.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001401.Location = New System.Drawing.Point(9, 46)
        txtDB001401.Name = "txtDB001401"
        txtDB001401.Size = New System.Drawing.Size(149, 20)
        txtDB001401.TabIndex = 1
        txtDB001401.Text = "0,00"
        txtDB001401.Value = 0.0R
        txtDB001401.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001401.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label200.BackColor = System.Drawing.Color.Transparent
        Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label200.Location = New System.Drawing.Point(6, 16)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(152, 27)
        Label200.TabIndex = 0
        Label200.Text = "401 - Ind., acc., ant. e somme erogate nell’anno"
        Label200.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UiGroupBox31.BackColor = System.Drawing.Color.Transparent
        UiGroupBox31.Controls.Add(Me.txtDB001331)
        UiGroupBox31.Controls.Add(Me.Label192)
        UiGroupBox31.Controls.Add(Me.txtDB001330)
        UiGroupBox31.Controls.Add(Me.Label193)
        UiGroupBox31.Controls.Add(Me.txtDB001329)
        UiGroupBox31.Controls.Add(Me.Label194)
        UiGroupBox31.Controls.Add(Me.txtDB001328)
        UiGroupBox31.Controls.Add(Me.Label195)
        UiGroupBox31.Controls.Add(Me.Label191)
        UiGroupBox31.Controls.Add(Me.txtDB001327)
        UiGroupBox31.Controls.Add(Me.Label190)
        UiGroupBox31.Controls.Add(Me.chkDB001326)
        UiGroupBox31.Controls.Add(Me.txtDB001324)
        UiGroupBox31.Controls.Add(Me.Label188)
        UiGroupBox31.Controls.Add(Me.txtDB001323)
        UiGroupBox31.Controls.Add(Me.Label189)
        UiGroupBox31.Controls.Add(Me.Label187)
        UiGroupBox31.Controls.Add(Me.txtDB001317)
        UiGroupBox31.Controls.Add(Me.Label186)
        UiGroupBox31.Controls.Add(Me.txtDB001316)
        UiGroupBox31.Controls.Add(Me.Label185)
        UiGroupBox31.Controls.Add(Me.txtDB001315)
        UiGroupBox31.Controls.Add(Me.Label184)
        UiGroupBox31.Controls.Add(Me.txtDB001314)
        UiGroupBox31.Controls.Add(Me.Label183)
        UiGroupBox31.Controls.Add(Me.txtDB001313)
        UiGroupBox31.Controls.Add(Me.Label182)
        UiGroupBox31.Controls.Add(Me.txtDB001312)
        UiGroupBox31.Controls.Add(Me.Label181)
        UiGroupBox31.Controls.Add(Me.txtDB001311)
        UiGroupBox31.Controls.Add(Me.Label180)
        UiGroupBox31.Controls.Add(Me.txtDB001310)
        UiGroupBox31.Controls.Add(Me.Label179)
        UiGroupBox31.Controls.Add(Me.txtDB001309)
        UiGroupBox31.Controls.Add(Me.Label178)
        UiGroupBox31.Controls.Add(Me.txtDB001308)
        UiGroupBox31.Controls.Add(Me.Label177)
        UiGroupBox31.Controls.Add(Me.Label176)
        UiGroupBox31.Controls.Add(Me.txtDB001305)
        UiGroupBox31.Controls.Add(Me.txtDB001304)
        UiGroupBox31.Controls.Add(Me.Label175)
        UiGroupBox31.Controls.Add(Me.txtDB001303)
        UiGroupBox31.Controls.Add(Me.Label174)
        UiGroupBox31.Controls.Add(Me.txtDB001302)
        UiGroupBox31.Controls.Add(Me.Label173)
        UiGroupBox31.Controls.Add(Me.txtDB001301)
        UiGroupBox31.Controls.Add(Me.Label172)
        UiGroupBox31.Controls.Add(Me.Label171)
        UiGroupBox31.Location = New System.Drawing.Point(6, 19)
        UiGroupBox31.Name = "UiGroupBox31"
        UiGroupBox31.Size = New System.Drawing.Size(834, 327)
        UiGroupBox31.TabIndex = 0
        UiGroupBox31.Text = "DATI RELATIVI AI CONGUAGLI IN CASO DI REDDITI EROGATI DA ALTRI SOGGETTI"
        UiGroupBox31.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        txtDB001331.DecimalDigits = 2
        txtDB001331.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001331.Location = New System.Drawing.Point(474, 298)
        txtDB001331.Name = "txtDB001331"
        txtDB001331.Size = New System.Drawing.Size(149, 20)
        txtDB001331.TabIndex = 47
        txtDB001331.Text = "0,00"
        txtDB001331.Value = 0.0R
        txtDB001331.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001331.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label192.BackColor = System.Drawing.Color.Transparent
        Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label192.Location = New System.Drawing.Point(471, 268)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(152, 27)
        Label192.TabIndex = 46
        Label192.Text = "331 - Addizionale regionale all’Irpef"
        Label192.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001330.DecimalDigits = 2
        txtDB001330.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001330.Location = New System.Drawing.Point(319, 298)
        txtDB001330.Name = "txtDB001330"
        txtDB001330.Size = New System.Drawing.Size(149, 20)
        txtDB001330.TabIndex = 45
        txtDB001330.Text = "0,00"
        txtDB001330.Value = 0.0R
        txtDB001330.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001330.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label193.BackColor = System.Drawing.Color.Transparent
        Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label193.Location = New System.Drawing.Point(316, 268)
        Label193.Name = "Label193"
        Label193.Size = New System.Drawing.Size(152, 27)
        Label193.TabIndex = 44
        Label193.Text = "330 - Ritenute Irpef"
        Label193.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001329.DecimalDigits = 2
        txtDB001329.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001329.Location = New System.Drawing.Point(164, 298)
        txtDB001329.Name = "txtDB001329"
        txtDB001329.Size = New System.Drawing.Size(149, 20)
        txtDB001329.TabIndex = 43
        txtDB001329.Text = "0,00"
        txtDB001329.Value = 0.0R
        txtDB001329.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001329.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label194.BackColor = System.Drawing.Color.Transparent
        Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label194.Location = New System.Drawing.Point(161, 268)
        Label194.Name = "Label194"
        Label194.Size = New System.Drawing.Size(152, 27)
        Label194.TabIndex = 42
        Label194.Text = "329 - Quota imponibile"
        Label194.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001328.DecimalDigits = 2
        txtDB001328.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001328.Location = New System.Drawing.Point(9, 298)
        txtDB001328.Name = "txtDB001328"
        txtDB001328.Size = New System.Drawing.Size(149, 20)
        txtDB001328.TabIndex = 41
        txtDB001328.Text = "0,00"
        txtDB001328.Value = 0.0R
        txtDB001328.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001328.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label195.BackColor = System.Drawing.Color.Transparent
        Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label195.Location = New System.Drawing.Point(6, 268)
        Label195.Name = "Label195"
        Label195.Size = New System.Drawing.Size(152, 27)
        Label195.TabIndex = 40
        Label195.Text = "328 - Quota esente"
        Label195.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label191.Location = New System.Drawing.Point(6, 255)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(797, 13)
        Label191.TabIndex = 39
        Label191.Text = resources.GetString("Label191.Text")
        Label191.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001327.DecimalDigits = 2
        txtDB001327.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001327.Location = New System.Drawing.Point(460, 231)
        txtDB001327.Name = "txtDB001327"
        txtDB001327.Size = New System.Drawing.Size(149, 20)
        txtDB001327.TabIndex = 38
        txtDB001327.Text = "0,00"
        txtDB001327.Value = 0.0R
        txtDB001327.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001327.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label190.BackColor = System.Drawing.Color.Transparent
        Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label190.Location = New System.Drawing.Point(457, 201)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(152, 27)
        Label190.TabIndex = 37
        Label190.Text = "327 - Redditi non imponibili art. 51, comma 6 del Tuir"
        Label190.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        chkDB001326.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDB001326.Location = New System.Drawing.Point(319, 231)
        chkDB001326.Name = "chkDB001326"
        chkDB001326.Size = New System.Drawing.Size(151, 21)
        chkDB001326.TabIndex = 36
        chkDB001326.Text = "326 - Opzione ordinaria"
        chkDB001326.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        txtDB001324.DecimalDigits = 2
        txtDB001324.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001324.Location = New System.Drawing.Point(164, 231)
        txtDB001324.Name = "txtDB001324"
        txtDB001324.Size = New System.Drawing.Size(149, 20)
        txtDB001324.TabIndex = 35
        txtDB001324.Text = "0,00"
        txtDB001324.Value = 0.0R
        txtDB001324.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001324.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label188.BackColor = System.Drawing.Color.Transparent
        Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label188.Location = New System.Drawing.Point(161, 201)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(152, 27)
        Label188.TabIndex = 34
        Label188.Text = "324 - Ritenute operate"
        Label188.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001323.DecimalDigits = 2
        txtDB001323.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001323.Location = New System.Drawing.Point(9, 231)
        txtDB001323.Name = "txtDB001323"
        txtDB001323.Size = New System.Drawing.Size(149, 20)
        txtDB001323.TabIndex = 33
        txtDB001323.Text = "0,00"
        txtDB001323.Value = 0.0R
        txtDB001323.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001323.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label189.BackColor = System.Drawing.Color.Transparent
        Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label189.Location = New System.Drawing.Point(6, 201)
        Label189.Name = "Label189"
        Label189.Size = New System.Drawing.Size(152, 27)
        Label189.TabIndex = 32
        Label189.Text = "323 - Redditi"
        Label189.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label187.Location = New System.Drawing.Point(6, 188)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(797, 13)
        Label187.TabIndex = 31
        Label187.Text = resources.GetString("Label187.Text")
        Label187.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001317.DecimalDigits = 2
        txtDB001317.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001317.Location = New System.Drawing.Point(629, 165)
        txtDB001317.Name = "txtDB001317"
        txtDB001317.Size = New System.Drawing.Size(149, 20)
        txtDB001317.TabIndex = 30
        txtDB001317.Text = "0,00"
        txtDB001317.Value = 0.0R
        txtDB001317.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001317.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label186.BackColor = System.Drawing.Color.Transparent
        Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label186.Location = New System.Drawing.Point(626, 135)
        Label186.Name = "Label186"
        Label186.Size = New System.Drawing.Size(152, 27)
        Label186.TabIndex = 29
        Label186.Text = "317 - Addizionale comunale saldo 2014"
        Label186.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001316.DecimalDigits = 2
        txtDB001316.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001316.Location = New System.Drawing.Point(474, 165)
        txtDB001316.Name = "txtDB001316"
        txtDB001316.Size = New System.Drawing.Size(149, 20)
        txtDB001316.TabIndex = 28
        txtDB001316.Text = "0,00"
        txtDB001316.Value = 0.0R
        txtDB001316.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001316.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label185.BackColor = System.Drawing.Color.Transparent
        Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label185.Location = New System.Drawing.Point(471, 135)
        Label185.Name = "Label185"
        Label185.Size = New System.Drawing.Size(152, 27)
        Label185.TabIndex = 27
        Label185.Text = "316 - Addizionale comunale acconto 2014"
        Label185.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001315.DecimalDigits = 2
        txtDB001315.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001315.Location = New System.Drawing.Point(319, 165)
        txtDB001315.Name = "txtDB001315"
        txtDB001315.Size = New System.Drawing.Size(149, 20)
        txtDB001315.TabIndex = 26
        txtDB001315.Text = "0,00"
        txtDB001315.Value = 0.0R
        txtDB001315.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        txtDB001315.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Label184.BackColor = System.Drawing.Color.Transparent
        Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label184.Location = New System.Drawing.Point(316, 135)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(152, 27)
        Label184.TabIndex = 25
        Label184.Text = "315 - Addizionale regionale"
        Label184.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        txtDB001314.DecimalDigits = 2
        txtDB001314.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDB001314.Location = New System.Drawing.Point(164, 165)
        txtDB001314.Name = "txtDB001314"
        txtDB001314.Size = New System.Drawing.Size(149, 20)
        txtDB001314.TabIndex = 24
        txtDB001314.Text = "0,00"
    End Sub
End Class

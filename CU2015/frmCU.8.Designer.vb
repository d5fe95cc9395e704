Partial Class frmCU
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.Label237.TabIndex = 4
        Me.Label237.Text = "Detrazione 100% affidamento figli"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.Color.Transparent
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(434, 14)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(107, 27)
        Me.Label236.TabIndex = 3
        Me.Label236.Text = "Percentuale di detrazione spettante"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkDB802008
        '
        Me.chkDB802008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB802008.Location = New System.Drawing.Point(676, 70)
        Me.chkDB802008.Name = "chkDB802008"
        Me.chkDB802008.Size = New System.Drawing.Size(15, 20)
        Me.chkDB802008.TabIndex = 18
        Me.chkDB802008.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB809A07
        '
        Me.txtDB809A07.DecimalDigits = 3
        Me.txtDB809A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB809A07.Location = New System.Drawing.Point(463, 252)
        Me.txtDB809A07.Name = "txtDB809A07"
        Me.txtDB809A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB809A07.TabIndex = 72
        Me.txtDB809A07.Text = "0,000"
        Me.txtDB809A07.Value = 0.0R
        Me.txtDB809A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB809A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB808A07
        '
        Me.txtDB808A07.DecimalDigits = 3
        Me.txtDB808A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB808A07.Location = New System.Drawing.Point(463, 226)
        Me.txtDB808A07.Name = "txtDB808A07"
        Me.txtDB808A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB808A07.TabIndex = 64
        Me.txtDB808A07.Text = "0,000"
        Me.txtDB808A07.Value = 0.0R
        Me.txtDB808A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB808A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB807A07
        '
        Me.txtDB807A07.DecimalDigits = 3
        Me.txtDB807A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB807A07.Location = New System.Drawing.Point(463, 200)
        Me.txtDB807A07.Name = "txtDB807A07"
        Me.txtDB807A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB807A07.TabIndex = 56
        Me.txtDB807A07.Text = "0,000"
        Me.txtDB807A07.Value = 0.0R
        Me.txtDB807A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB807A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB806A07
        '
        Me.txtDB806A07.DecimalDigits = 3
        Me.txtDB806A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB806A07.Location = New System.Drawing.Point(463, 174)
        Me.txtDB806A07.Name = "txtDB806A07"
        Me.txtDB806A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB806A07.TabIndex = 48
        Me.txtDB806A07.Text = "0,000"
        Me.txtDB806A07.Value = 0.0R
        Me.txtDB806A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB806A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB805A07
        '
        Me.txtDB805A07.DecimalDigits = 3
        Me.txtDB805A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB805A07.Location = New System.Drawing.Point(463, 148)
        Me.txtDB805A07.Name = "txtDB805A07"
        Me.txtDB805A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB805A07.TabIndex = 40
        Me.txtDB805A07.Text = "0,000"
        Me.txtDB805A07.Value = 0.0R
        Me.txtDB805A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB805A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB804A07
        '
        Me.txtDB804A07.DecimalDigits = 3
        Me.txtDB804A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB804A07.Location = New System.Drawing.Point(463, 122)
        Me.txtDB804A07.Name = "txtDB804A07"
        Me.txtDB804A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB804A07.TabIndex = 32
        Me.txtDB804A07.Text = "0,000"
        Me.txtDB804A07.Value = 0.0R
        Me.txtDB804A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB804A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB803A07
        '
        Me.txtDB803A07.DecimalDigits = 3
        Me.txtDB803A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB803A07.Location = New System.Drawing.Point(463, 96)
        Me.txtDB803A07.Name = "txtDB803A07"
        Me.txtDB803A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB803A07.TabIndex = 24
        Me.txtDB803A07.Text = "0,000"
        Me.txtDB803A07.Value = 0.0R
        Me.txtDB803A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB803A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB802A07
        '
        Me.txtDB802A07.DecimalDigits = 3
        Me.txtDB802A07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB802A07.Location = New System.Drawing.Point(463, 70)
        Me.txtDB802A07.Name = "txtDB802A07"
        Me.txtDB802A07.Size = New System.Drawing.Size(48, 20)
        Me.txtDB802A07.TabIndex = 16
        Me.txtDB802A07.Text = "0,000"
        Me.txtDB802A07.Value = 0.0R
        Me.txtDB802A07.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDB802A07.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB809006
        '
        Me.udDB809006.Location = New System.Drawing.Point(384, 252)
        Me.udDB809006.Maximum = 12
        Me.udDB809006.Name = "udDB809006"
        Me.udDB809006.Size = New System.Drawing.Size(36, 20)
        Me.udDB809006.TabIndex = 71
        Me.udDB809006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB808006
        '
        Me.udDB808006.Location = New System.Drawing.Point(384, 226)
        Me.udDB808006.Maximum = 12
        Me.udDB808006.Name = "udDB808006"
        Me.udDB808006.Size = New System.Drawing.Size(36, 20)
        Me.udDB808006.TabIndex = 63
        Me.udDB808006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB807006
        '
        Me.udDB807006.Location = New System.Drawing.Point(384, 200)
        Me.udDB807006.Maximum = 12
        Me.udDB807006.Name = "udDB807006"
        Me.udDB807006.Size = New System.Drawing.Size(36, 20)
        Me.udDB807006.TabIndex = 55
        Me.udDB807006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB806006
        '
        Me.udDB806006.Location = New System.Drawing.Point(384, 174)
        Me.udDB806006.Maximum = 12
        Me.udDB806006.Name = "udDB806006"
        Me.udDB806006.Size = New System.Drawing.Size(36, 20)
        Me.udDB806006.TabIndex = 47
        Me.udDB806006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB805006
        '
        Me.udDB805006.Location = New System.Drawing.Point(384, 148)
        Me.udDB805006.Maximum = 12
        Me.udDB805006.Name = "udDB805006"
        Me.udDB805006.Size = New System.Drawing.Size(36, 20)
        Me.udDB805006.TabIndex = 39
        Me.udDB805006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB804006
        '
        Me.udDB804006.Location = New System.Drawing.Point(384, 122)
        Me.udDB804006.Maximum = 12
        Me.udDB804006.Name = "udDB804006"
        Me.udDB804006.Size = New System.Drawing.Size(36, 20)
        Me.udDB804006.TabIndex = 31
        Me.udDB804006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB802005
        '
        Me.udDB802005.Location = New System.Drawing.Point(328, 70)
        Me.udDB802005.Maximum = 12
        Me.udDB802005.Name = "udDB802005"
        Me.udDB802005.Size = New System.Drawing.Size(36, 20)
        Me.udDB802005.TabIndex = 14
        Me.udDB802005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB802006
        '
        Me.udDB802006.Location = New System.Drawing.Point(384, 70)
        Me.udDB802006.Maximum = 12
        Me.udDB802006.Name = "udDB802006"
        Me.udDB802006.Size = New System.Drawing.Size(36, 20)
        Me.udDB802006.TabIndex = 15
        Me.udDB802006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB803006
        '
        Me.udDB803006.Location = New System.Drawing.Point(384, 96)
        Me.udDB803006.Maximum = 12
        Me.udDB803006.Name = "udDB803006"
        Me.udDB803006.Size = New System.Drawing.Size(36, 20)
        Me.udDB803006.TabIndex = 23
        Me.udDB803006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB809005
        '
        Me.udDB809005.Location = New System.Drawing.Point(328, 252)
        Me.udDB809005.Maximum = 12
        Me.udDB809005.Name = "udDB809005"
        Me.udDB809005.Size = New System.Drawing.Size(36, 20)
        Me.udDB809005.TabIndex = 70
        Me.udDB809005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB808005
        '
        Me.udDB808005.Location = New System.Drawing.Point(328, 226)
        Me.udDB808005.Maximum = 12
        Me.udDB808005.Name = "udDB808005"
        Me.udDB808005.Size = New System.Drawing.Size(36, 20)
        Me.udDB808005.TabIndex = 62
        Me.udDB808005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB807005
        '
        Me.udDB807005.Location = New System.Drawing.Point(328, 200)
        Me.udDB807005.Maximum = 12
        Me.udDB807005.Name = "udDB807005"
        Me.udDB807005.Size = New System.Drawing.Size(36, 20)
        Me.udDB807005.TabIndex = 54
        Me.udDB807005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB806005
        '
        Me.udDB806005.Location = New System.Drawing.Point(328, 174)
        Me.udDB806005.Maximum = 12
        Me.udDB806005.Name = "udDB806005"
        Me.udDB806005.Size = New System.Drawing.Size(36, 20)
        Me.udDB806005.TabIndex = 46
        Me.udDB806005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB805005
        '
        Me.udDB805005.Location = New System.Drawing.Point(328, 148)
        Me.udDB805005.Maximum = 12
        Me.udDB805005.Name = "udDB805005"
        Me.udDB805005.Size = New System.Drawing.Size(36, 20)
        Me.udDB805005.TabIndex = 38
        Me.udDB805005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB804005
        '
        Me.udDB804005.Location = New System.Drawing.Point(328, 122)
        Me.udDB804005.Maximum = 12
        Me.udDB804005.Name = "udDB804005"
        Me.udDB804005.Size = New System.Drawing.Size(36, 20)
        Me.udDB804005.TabIndex = 30
        Me.udDB804005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB803005
        '
        Me.udDB803005.Location = New System.Drawing.Point(328, 96)
        Me.udDB803005.Maximum = 12
        Me.udDB803005.Name = "udDB803005"
        Me.udDB803005.Size = New System.Drawing.Size(36, 20)
        Me.udDB803005.TabIndex = 22
        Me.udDB803005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'udDB801005
        '
        Me.udDB801005.Location = New System.Drawing.Point(328, 44)
        Me.udDB801005.Maximum = 12
        Me.udDB801005.Name = "udDB801005"
        Me.udDB801005.Size = New System.Drawing.Size(36, 20)
        Me.udDB801005.TabIndex = 9
        Me.udDB801005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label235
        '
        Me.Label235.BackColor = System.Drawing.Color.Transparent
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.Location = New System.Drawing.Point(381, 16)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(47, 27)
        Me.Label235.TabIndex = 2
        Me.Label235.Text = "Minore di 3 anni"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(99, 74)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(57, 13)
        Me.Label233.TabIndex = 12
        Me.Label233.Text = "Primo figlio"
        '
        'txtDB809004
        '
        Me.txtDB809004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB809004.Location = New System.Drawing.Point(162, 252)
        Me.txtDB809004.MaxLength = 16
        Me.txtDB809004.Name = "txtDB809004"
        Me.txtDB809004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB809004.TabIndex = 69
        Me.txtDB809004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB808004
        '
        Me.txtDB808004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB808004.Location = New System.Drawing.Point(162, 226)
        Me.txtDB808004.MaxLength = 16
        Me.txtDB808004.Name = "txtDB808004"
        Me.txtDB808004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB808004.TabIndex = 61
        Me.txtDB808004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB807004
        '
        Me.txtDB807004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB807004.Location = New System.Drawing.Point(162, 200)
        Me.txtDB807004.MaxLength = 16
        Me.txtDB807004.Name = "txtDB807004"
        Me.txtDB807004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB807004.TabIndex = 53
        Me.txtDB807004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB806004
        '
        Me.txtDB806004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB806004.Location = New System.Drawing.Point(162, 174)
        Me.txtDB806004.MaxLength = 16
        Me.txtDB806004.Name = "txtDB806004"
        Me.txtDB806004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB806004.TabIndex = 45
        Me.txtDB806004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB805004
        '
        Me.txtDB805004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB805004.Location = New System.Drawing.Point(162, 148)
        Me.txtDB805004.MaxLength = 16
        Me.txtDB805004.Name = "txtDB805004"
        Me.txtDB805004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB805004.TabIndex = 37
        Me.txtDB805004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB804004
        '
        Me.txtDB804004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB804004.Location = New System.Drawing.Point(162, 122)
        Me.txtDB804004.MaxLength = 16
        Me.txtDB804004.Name = "txtDB804004"
        Me.txtDB804004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB804004.TabIndex = 29
        Me.txtDB804004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB803004
        '
        Me.txtDB803004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB803004.Location = New System.Drawing.Point(162, 96)
        Me.txtDB803004.MaxLength = 16
        Me.txtDB803004.Name = "txtDB803004"
        Me.txtDB803004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB803004.TabIndex = 21
        Me.txtDB803004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDB802004
        '
        Me.txtDB802004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB802004.Location = New System.Drawing.Point(162, 70)
        Me.txtDB802004.MaxLength = 16
        Me.txtDB802004.Name = "txtDB802004"
        Me.txtDB802004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB802004.TabIndex = 13
        Me.txtDB802004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label232
        '
        Me.Label232.BackColor = System.Drawing.Color.Transparent
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.Location = New System.Drawing.Point(328, 16)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(47, 27)
        Me.Label232.TabIndex = 1
        Me.Label232.Text = "N. Mesi carico"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB801004
        '
        Me.txtDB801004.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDB801004.Location = New System.Drawing.Point(162, 44)
        Me.txtDB801004.MaxLength = 16
        Me.txtDB801004.Name = "txtDB801004"
        Me.txtDB801004.Size = New System.Drawing.Size(160, 20)
        Me.txtDB801004.TabIndex = 8
        Me.txtDB801004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(159, 28)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(73, 13)
        Me.Label231.TabIndex = 7
        Me.Label231.Text = "Codice fiscale"
        '
        'chkDB801001
        '
        Me.chkDB801001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB801001.Location = New System.Drawing.Point(48, 44)
        Me.chkDB801001.Name = "chkDB801001"
        Me.chkDB801001.Size = New System.Drawing.Size(90, 20)
        Me.chkDB801001.TabIndex = 5
        Me.chkDB801001.Text = "Coniuge"
        Me.chkDB801001.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(27, 286)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(303, 13)
        Me.Label219.TabIndex = 75
        Me.Label219.Text = "10    Percentuale di detrazione spettante per famiglie numerose"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(26, 256)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(13, 13)
        Me.Label218.TabIndex = 68
        Me.Label218.Text = "9"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(28, 230)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(13, 13)
        Me.Label217.TabIndex = 60
        Me.Label217.Text = "8"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(28, 204)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(13, 13)
        Me.Label216.TabIndex = 52
        Me.Label216.Text = "7"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(28, 178)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(13, 13)
        Me.Label215.TabIndex = 44
        Me.Label215.Text = "6"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(26, 152)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(13, 13)
        Me.Label214.TabIndex = 36
        Me.Label214.Text = "5"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(26, 126)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(13, 13)
        Me.Label213.TabIndex = 28
        Me.Label213.Text = "4"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(28, 100)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(13, 13)
        Me.Label212.TabIndex = 20
        Me.Label212.Text = "3"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(26, 74)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(13, 13)
        Me.Label211.TabIndex = 11
        Me.Label211.Text = "2"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(27, 48)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(13, 13)
        Me.Label210.TabIndex = 6
        Me.Label210.Text = "1"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(26, 28)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(112, 13)
        Me.Label209.TabIndex = 0
        Me.Label209.Text = "Relazione di parentela"
        '
        'UiTabPage8
        '
        Me.UiTabPage8.Controls.Add(Me.UiGroupBox34)
        Me.UiTabPage8.Controls.Add(Me.UiGroupBox26)
        Me.UiTabPage8.Key = "UiTabPage8"
        Me.UiTabPage8.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage8.Name = "UiTabPage8"
        Me.UiTabPage8.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage8.TabStop = True
        Me.UiTabPage8.Text = "DATI PREVIDENZIALI ED ASSISTENZIALI pag.8"
        '
        'UiGroupBox34
        '
        Me.UiGroupBox34.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox34.Controls.Add(Me.UiGroupBox37)
        Me.UiGroupBox34.Controls.Add(Me.UiGroupBox36)
        Me.UiGroupBox34.Controls.Add(Me.UiGroupBox35)
        Me.UiGroupBox34.Location = New System.Drawing.Point(7, 60)
        Me.UiGroupBox34.Name = "UiGroupBox34"
        Me.UiGroupBox34.Size = New System.Drawing.Size(846, 480)
        Me.UiGroupBox34.TabIndex = 1
        Me.UiGroupBox34.Text = "INPS"
        Me.UiGroupBox34.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'UiGroupBox37
        '
        Me.UiGroupBox37.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox37.Controls.Add(Me.txtDC001032)
        Me.UiGroupBox37.Controls.Add(Me.Label253)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001031)
        Me.UiGroupBox37.Controls.Add(Me.Label254)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001030)
        Me.UiGroupBox37.Controls.Add(Me.Label255)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001029)
        Me.UiGroupBox37.Controls.Add(Me.Label256)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001028)
        Me.UiGroupBox37.Controls.Add(Me.Label257)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001027)
        Me.UiGroupBox37.Controls.Add(Me.Label252)
        Me.UiGroupBox37.Controls.Add(Me.Label251)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001022)
        Me.UiGroupBox37.Controls.Add(Me.Label250)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001021)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001020)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001B19)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001A19)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001018)
        Me.UiGroupBox37.Controls.Add(Me.Label249)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001017)
        Me.UiGroupBox37.Controls.Add(Me.Label248)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001016)
        Me.UiGroupBox37.Controls.Add(Me.Label247)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001015)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001026)
        Me.UiGroupBox37.Controls.Add(Me.Label240)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001025)
        Me.UiGroupBox37.Controls.Add(Me.Label241)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001024)
        Me.UiGroupBox37.Controls.Add(Me.Label242)
        Me.UiGroupBox37.Controls.Add(Me.txtDC001023)
        Me.UiGroupBox37.Controls.Add(Me.Label243)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_12)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_11)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_10)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_9)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_8)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_7)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_6)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_5)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_4)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_3)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_2)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001034_1)
        Me.UiGroupBox37.Controls.Add(Me.Label244)
        Me.UiGroupBox37.Controls.Add(Me.Label245)
        Me.UiGroupBox37.Controls.Add(Me.chkDC001033)
        Me.UiGroupBox37.Controls.Add(Me.Label246)
        Me.UiGroupBox37.Location = New System.Drawing.Point(6, 234)
        Me.UiGroupBox37.Name = "UiGroupBox37"
        Me.UiGroupBox37.Size = New System.Drawing.Size(831, 240)
        Me.UiGroupBox37.TabIndex = 2
        Me.UiGroupBox37.Text = "SEZIONE 3 INPS GESTIONE DIPENDENTI PUBBLICI (EX INPDAP)"
        Me.UiGroupBox37.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDC001032
        '
        Me.txtDC001032.DecimalDigits = 2
        Me.txtDC001032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001032.Location = New System.Drawing.Point(655, 137)
        Me.txtDC001032.Name = "txtDC001032"
        Me.txtDC001032.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001032.TabIndex = 33
        Me.txtDC001032.Text = "0,00"
        Me.txtDC001032.Value = 0.0R
        Me.txtDC001032.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDC001032.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label253
        '
        Me.Label253.BackColor = System.Drawing.Color.Transparent
        Me.Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label253.Location = New System.Drawing.Point(652, 119)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(173, 15)
        Me.Label253.TabIndex = 32
        Me.Label253.Text = "32 - Tot. contr. ENPDEP/ENAM"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001031
        '
        Me.txtDC001031.DecimalDigits = 2
        Me.txtDC001031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001031.Location = New System.Drawing.Point(500, 137)
        Me.txtDC001031.Name = "txtDC001031"
        Me.txtDC001031.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001031.TabIndex = 31
        Me.txtDC001031.Text = "0,00"
        Me.txtDC001031.Value = 0.0R
        Me.txtDC001031.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDC001031.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label254
        '
        Me.Label254.BackColor = System.Drawing.Color.Transparent
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.Location = New System.Drawing.Point(497, 119)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(152, 15)
        Me.Label254.TabIndex = 30
        Me.Label254.Text = "31 - Tot.imp. ENPDEP/ENAM"
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001030
        '
        Me.txtDC001030.DecimalDigits = 2
        Me.txtDC001030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001030.Location = New System.Drawing.Point(334, 137)
        Me.txtDC001030.Name = "txtDC001030"
        Me.txtDC001030.Size = New System.Drawing.Size(160, 20)
        Me.txtDC001030.TabIndex = 29
        Me.txtDC001030.Text = "0,00"
        Me.txtDC001030.Value = 0.0R
        Me.txtDC001030.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDC001030.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label255
        '
        Me.Label255.BackColor = System.Drawing.Color.Transparent
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.Location = New System.Drawing.Point(342, 119)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(152, 15)
        Me.Label255.TabIndex = 28
        Me.Label255.Text = "30 - Tot. contr. Gest. Credito"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001029
        '
        Me.txtDC001029.DecimalDigits = 2
        Me.txtDC001029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001029.Location = New System.Drawing.Point(171, 137)
        Me.txtDC001029.Name = "txtDC001029"
        Me.txtDC001029.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001029.TabIndex = 27
        Me.txtDC001029.Text = "0,00"
        Me.txtDC001029.Value = 0.0R
        Me.txtDC001029.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDC001029.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label256
        '
        Me.Label256.BackColor = System.Drawing.Color.Transparent
        Me.Label256.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label256.Location = New System.Drawing.Point(168, 119)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(152, 15)
        Me.Label256.TabIndex = 26
        Me.Label256.Text = "29 - Tot. imp. Gestione Credito"
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001028
        '
        Me.txtDC001028.DecimalDigits = 2
        Me.txtDC001028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001028.Location = New System.Drawing.Point(6, 137)
        Me.txtDC001028.Name = "txtDC001028"
        Me.txtDC001028.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001028.TabIndex = 25
        Me.txtDC001028.Text = "0,00"
        Me.txtDC001028.Value = 0.0R
        Me.txtDC001028.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDC001028.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label257
        '
        Me.Label257.BackColor = System.Drawing.Color.Transparent
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label257.Location = New System.Drawing.Point(3, 119)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(152, 15)
        Me.Label257.TabIndex = 24
        Me.Label257.Text = "28 - Totale contributi TFR"
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001027
        '
        Me.txtDC001027.DecimalDigits = 2
        Me.txtDC001027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001027.Location = New System.Drawing.Point(655, 96)
        Me.txtDC001027.Name = "txtDC001027"
        Me.txtDC001027.Size = New System.Drawing.Size(149, 20)
        Me.txtDC001027.TabIndex = 23
        Me.txtDC001027.Text = "0,00"
        Me.txtDC001027.Value = 0.0R
        Me.txtDC001027.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Double]
        Me.txtDC001027.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label252
        '
        Me.Label252.BackColor = System.Drawing.Color.Transparent
        Me.Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label252.Location = New System.Drawing.Point(652, 78)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(152, 15)
        Me.Label252.TabIndex = 22
        Me.Label252.Text = "27 - Totale imponibile TFR"
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label251
        '
        Me.Label251.BackColor = System.Drawing.Color.Transparent
        Me.Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.Location = New System.Drawing.Point(754, 39)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(71, 14)
        Me.Label251.TabIndex = 12
        Me.Label251.Text = "22 - Anno rif."
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDC001022
        '
        Me.txtDC001022.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDC001022.Location = New System.Drawing.Point(774, 55)
        Me.txtDC001022.MaxLength = 4
        Me.txtDC001022.Name = "txtDC001022"
        Me.txtDC001022.Size = New System.Drawing.Size(36, 20)
        Me.txtDC001022.TabIndex = 13
        Me.txtDC001022.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label250
        '
        Me.Label250.Location = New System.Drawing.Point(514, 28)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(239, 24)
        Me.Label250.TabIndex = 6
        Me.Label250.Text = "Gest. Pens. - Prev. - Cred. - Enpdep Enam" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      " & _
            "18             19         20             21"
        '
        'txtDC001021
        '
        Me.txtDC001021.DecimalDigits = 0
        Me.txtDC001021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001021.FormatString = "0"
        Me.txtDC001021.Location = New System.Drawing.Point(675, 55)
        Me.txtDC001021.Name = "txtDC001021"
        Me.txtDC001021.Size = New System.Drawing.Size(18, 20)
        Me.txtDC001021.TabIndex = 11
        Me.txtDC001021.Text = "0"
        Me.txtDC001021.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.txtDC001021.Value = 0
        Me.txtDC001021.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDC001021.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDC001020
        '
        Me.txtDC001020.DecimalDigits = 0
        Me.txtDC001020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001020.FormatString = "0"
        Me.txtDC001020.Location = New System.Drawing.Point(625, 55)
        Me.txtDC001020.Name = "txtDC001020"
        Me.txtDC001020.Size = New System.Drawing.Size(18, 20)
        Me.txtDC001020.TabIndex = 10
        Me.txtDC001020.Text = "0"
        Me.txtDC001020.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.txtDC001020.Value = 0
        Me.txtDC001020.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        Me.txtDC001020.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDC001B19
        '
        Me.txtDC001B19.DecimalDigits = 0
        Me.txtDC001B19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDC001B19.FormatString = "0"
        Me.txtDC001B19.Location = New System.Drawing.Point(592, 55)
        Me.txtDC001B19.Name = "txtDC001B19"
        Me.txtDC001B19.Size = New System.Drawing.Size(18, 20)
        Me.txtDC001B19.TabIndex = 9
        Me.txtDC001B19.Text = "0"
        Me.txtDC001B19.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.txtDC001B19.Value = 0
    End Sub

End Class

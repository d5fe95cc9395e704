Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim UiComboBoxItem101 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem102 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem103 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()

        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(152, 34)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "36 - Acconti Irpef sospesi"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001035
        '
        Me.txtDB001035.DecimalDigits = 2
        Me.txtDB001035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001035.Location = New System.Drawing.Point(629, 51)
        Me.txtDB001035.Name = "txtDB001035"
        Me.txtDB001035.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001035.TabIndex = 9
        Me.txtDB001035.Text = "0,00"
        Me.txtDB001035.Value = 0R
        Me.txtDB001035.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001035.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(626, 14)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(152, 34)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "35 - Seconda o unica rata di acconto cedolare secca"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001034
        '
        Me.txtDB001034.DecimalDigits = 2
        Me.txtDB001034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001034.Location = New System.Drawing.Point(474, 51)
        Me.txtDB001034.Name = "txtDB001034"
        Me.txtDB001034.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001034.TabIndex = 7
        Me.txtDB001034.Text = "0,00"
        Me.txtDB001034.Value = 0R
        Me.txtDB001034.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001034.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(471, 14)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(152, 34)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "34 - Prima rata di acconto cedolare secca"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001033
        '
        Me.txtDB001033.DecimalDigits = 2
        Me.txtDB001033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001033.Location = New System.Drawing.Point(319, 51)
        Me.txtDB001033.Name = "txtDB001033"
        Me.txtDB001033.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001033.TabIndex = 5
        Me.txtDB001033.Text = "0,00"
        Me.txtDB001033.Value = 0R
        Me.txtDB001033.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001033.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(316, 32)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(152, 16)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "33 - Acconto addizionale comunale all’Irpef"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001032
        '
        Me.txtDB001032.DecimalDigits = 2
        Me.txtDB001032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001032.Location = New System.Drawing.Point(164, 51)
        Me.txtDB001032.Name = "txtDB001032"
        Me.txtDB001032.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001032.TabIndex = 3
        Me.txtDB001032.Text = "0,00"
        Me.txtDB001032.Value = 0R
        Me.txtDB001032.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001032.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(161, 14)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(152, 34)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "32 - Secondo o unico acconto Irpef trattenuto nell’anno"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001031
        '
        Me.txtDB001031.DecimalDigits = 2
        Me.txtDB001031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001031.Location = New System.Drawing.Point(9, 51)
        Me.txtDB001031.Name = "txtDB001031"
        Me.txtDB001031.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001031.TabIndex = 1
        Me.txtDB001031.Text = "0,00"
        Me.txtDB001031.Value = 0R
        Me.txtDB001031.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001031.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 14)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(152, 34)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "31 -Primo acconto Irpef trattenuto nell’anno"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox9
        '
        Me.UiGroupBox9.Controls.Add(Me.Label42)
        Me.UiGroupBox9.Controls.Add(Me.Label41)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001024)
        Me.UiGroupBox9.Controls.Add(Me.Label40)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001023)
        Me.UiGroupBox9.Controls.Add(Me.Label39)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001021)
        Me.UiGroupBox9.Controls.Add(Me.Label38)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001020)
        Me.UiGroupBox9.Controls.Add(Me.Label37)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001019)
        Me.UiGroupBox9.Controls.Add(Me.Label36)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001017)
        Me.UiGroupBox9.Controls.Add(Me.Label35)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001016)
        Me.UiGroupBox9.Controls.Add(Me.Label34)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001012)
        Me.UiGroupBox9.Controls.Add(Me.Label33)
        Me.UiGroupBox9.Controls.Add(Me.txtDB001011)
        Me.UiGroupBox9.Controls.Add(Me.Label32)
        Me.UiGroupBox9.Location = New System.Drawing.Point(6, 160)
        Me.UiGroupBox9.Name = "UiGroupBox9"
        Me.UiGroupBox9.Size = New System.Drawing.Size(834, 135)
        Me.UiGroupBox9.TabIndex = 1
        Me.UiGroupBox9.Text = "RITENUTE"
        Me.UiGroupBox9.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(474, 76)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(304, 15)
        Me.Label42.TabIndex = 15
        Me.Label42.Text = "          ADDIZIONALE COMUNALE ALL’IRPEF SOSPESA          "
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(319, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(459, 15)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "                                        ADDIZIONALE COMUNALE ALL’IRPEF                                        "
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001024
        '
        Me.txtDB001024.DecimalDigits = 2
        Me.txtDB001024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001024.Location = New System.Drawing.Point(629, 111)
        Me.txtDB001024.Name = "txtDB001024"
        Me.txtDB001024.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001024.TabIndex = 19
        Me.txtDB001024.Text = "0,00"
        Me.txtDB001024.Value = 0R
        Me.txtDB001024.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001024.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(626, 91)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(152, 17)
        Me.Label40.TabIndex = 18
        Me.Label40.Text = "24 - Saldo 2014"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001023
        '
        Me.txtDB001023.DecimalDigits = 2
        Me.txtDB001023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001023.Location = New System.Drawing.Point(474, 111)
        Me.txtDB001023.Name = "txtDB001023"
        Me.txtDB001023.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001023.TabIndex = 17
        Me.txtDB001023.Text = "0,00"
        Me.txtDB001023.Value = 0R
        Me.txtDB001023.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001023.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(471, 91)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(152, 17)
        Me.Label39.TabIndex = 16
        Me.Label39.Text = "23 - Acconto 2014"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001021
        '
        Me.txtDB001021.DecimalDigits = 2
        Me.txtDB001021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001021.Location = New System.Drawing.Point(164, 111)
        Me.txtDB001021.Name = "txtDB001021"
        Me.txtDB001021.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001021.TabIndex = 14
        Me.txtDB001021.Text = "0,00"
        Me.txtDB001021.Value = 0R
        Me.txtDB001021.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001021.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(161, 74)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(152, 34)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "21 - Addizionale regionale all’Irpef sospesa"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001020
        '
        Me.txtDB001020.DecimalDigits = 2
        Me.txtDB001020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001020.Location = New System.Drawing.Point(9, 111)
        Me.txtDB001020.Name = "txtDB001020"
        Me.txtDB001020.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001020.TabIndex = 12
        Me.txtDB001020.Text = "0,00"
        Me.txtDB001020.Value = 0R
        Me.txtDB001020.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001020.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(152, 34)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "20 - Ritenute Irpef sospese"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001019
        '
        Me.txtDB001019.DecimalDigits = 2
        Me.txtDB001019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001019.Location = New System.Drawing.Point(629, 51)
        Me.txtDB001019.Name = "txtDB001019"
        Me.txtDB001019.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001019.TabIndex = 10
        Me.txtDB001019.Text = "0,00"
        Me.txtDB001019.Value = 0R
        Me.txtDB001019.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001019.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(626, 32)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(152, 16)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "19 - Acconto 2015"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001017
        '
        Me.txtDB001017.DecimalDigits = 2
        Me.txtDB001017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001017.Location = New System.Drawing.Point(474, 51)
        Me.txtDB001017.Name = "txtDB001017"
        Me.txtDB001017.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001017.TabIndex = 8
        Me.txtDB001017.Text = "0,00"
        Me.txtDB001017.Value = 0R
        Me.txtDB001017.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001017.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(471, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(152, 16)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "17 - Saldo 2014"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001016
        '
        Me.txtDB001016.DecimalDigits = 2
        Me.txtDB001016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001016.Location = New System.Drawing.Point(319, 51)
        Me.txtDB001016.Name = "txtDB001016"
        Me.txtDB001016.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001016.TabIndex = 6
        Me.txtDB001016.Text = "0,00"
        Me.txtDB001016.Value = 0R
        Me.txtDB001016.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001016.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(316, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(152, 16)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "16 - Acconto 2014"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001012
        '
        Me.txtDB001012.DecimalDigits = 2
        Me.txtDB001012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001012.Location = New System.Drawing.Point(164, 51)
        Me.txtDB001012.Name = "txtDB001012"
        Me.txtDB001012.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001012.TabIndex = 3
        Me.txtDB001012.Text = "0,00"
        Me.txtDB001012.Value = 0R
        Me.txtDB001012.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001012.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(161, 14)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 34)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "12 - Addizionale regionale all’Irpef"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001011
        '
        Me.txtDB001011.DecimalDigits = 2
        Me.txtDB001011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001011.Location = New System.Drawing.Point(9, 51)
        Me.txtDB001011.Name = "txtDB001011"
        Me.txtDB001011.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001011.TabIndex = 1
        Me.txtDB001011.Text = "0,00"
        Me.txtDB001011.Value = 0R
        Me.txtDB001011.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001011.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(152, 34)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "11 - Ritenute Irpef"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiGroupBox7
        '
        Me.UiGroupBox7.Controls.Add(Me.Label31)
        Me.UiGroupBox7.Controls.Add(Me.chkDB001010)
        Me.UiGroupBox7.Controls.Add(Me.Label30)
        Me.UiGroupBox7.Controls.Add(Me.Label29)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001009)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001008)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001007)
        Me.UiGroupBox7.Controls.Add(Me.Label28)
        Me.UiGroupBox7.Controls.Add(Me.Label27)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001006)
        Me.UiGroupBox7.Controls.Add(Me.Label26)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001005)
        Me.UiGroupBox7.Controls.Add(Me.Label25)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001004)
        Me.UiGroupBox7.Controls.Add(Me.Label24)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001003)
        Me.UiGroupBox7.Controls.Add(Me.Label23)
        Me.UiGroupBox7.Controls.Add(Me.Label22)
        Me.UiGroupBox7.Controls.Add(Me.cmbDB001002)
        Me.UiGroupBox7.Controls.Add(Me.txtDB001001)
        Me.UiGroupBox7.Controls.Add(Me.Label21)
        Me.UiGroupBox7.Location = New System.Drawing.Point(6, 19)
        Me.UiGroupBox7.Name = "UiGroupBox7"
        Me.UiGroupBox7.Size = New System.Drawing.Size(834, 135)
        Me.UiGroupBox7.TabIndex = 0
        Me.UiGroupBox7.Text = "REDDITI"
        Me.UiGroupBox7.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(255, 76)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(374, 15)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "                                        RAPPORTO DI LAVORO                                        "
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkDB001010
        '
        Me.chkDB001010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDB001010.Location = New System.Drawing.Point(503, 113)
        Me.chkDB001010.Name = "chkDB001010"
        Me.chkDB001010.Size = New System.Drawing.Size(126, 15)
        Me.chkDB001010.TabIndex = 20
        Me.chkDB001010.Text = "10 - Con interruzione"
        Me.chkDB001010.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(376, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(118, 15)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "9 - Data di cessazione"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(255, 95)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 15)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "8 - Data di inizio"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001009
        '
        Me.txtDB001009.Location = New System.Drawing.Point(379, 113)
        Me.txtDB001009.Mask = "00/00/0000"
        Me.txtDB001009.MaxLength = 10
        Me.txtDB001009.Name = "txtDB001009"
        Me.txtDB001009.Numeric = True
        Me.txtDB001009.Size = New System.Drawing.Size(118, 18)
        Me.txtDB001009.TabIndex = 19
        Me.txtDB001009.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDB001009.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtDB001008
        '
        Me.txtDB001008.Location = New System.Drawing.Point(255, 113)
        Me.txtDB001008.Mask = "00/00/0000"
        Me.txtDB001008.MaxLength = 10
        Me.txtDB001008.Name = "txtDB001008"
        Me.txtDB001008.Numeric = True
        Me.txtDB001008.Size = New System.Drawing.Size(118, 18)
        Me.txtDB001008.TabIndex = 17
        Me.txtDB001008.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDB001008.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtDB001007
        '
        Me.txtDB001007.DecimalDigits = 0
        Me.txtDB001007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001007.FormatString = "000"
        Me.txtDB001007.Location = New System.Drawing.Point(132, 113)
        Me.txtDB001007.Name = "txtDB001007"
        Me.txtDB001007.Size = New System.Drawing.Size(117, 20)
        Me.txtDB001007.TabIndex = 14
        Me.txtDB001007.Text = "000"
        Me.txtDB001007.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDB001007.Value = 0
        Me.txtDB001007.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.txtDB001007.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(132, 95)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(117, 15)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "7 - Pensione"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(9, 76)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(255, 15)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "Numero di giorni per i quali spettano le detrazioni"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001006
        '
        Me.txtDB001006.DecimalDigits = 0
        Me.txtDB001006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001006.FormatString = "000"
        Me.txtDB001006.Location = New System.Drawing.Point(9, 113)
        Me.txtDB001006.Name = "txtDB001006"
        Me.txtDB001006.Size = New System.Drawing.Size(117, 20)
        Me.txtDB001006.TabIndex = 12
        Me.txtDB001006.Text = "000"
        Me.txtDB001006.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDB001006.Value = 0
        Me.txtDB001006.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.txtDB001006.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 95)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(117, 15)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "6 - Lavoro dipendente"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001005
        '
        Me.txtDB001005.DecimalDigits = 2
        Me.txtDB001005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001005.Location = New System.Drawing.Point(580, 53)
        Me.txtDB001005.Name = "txtDB001005"
        Me.txtDB001005.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001005.TabIndex = 9
        Me.txtDB001005.Text = "0,00"
        Me.txtDB001005.Value = 0R
        Me.txtDB001005.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(580, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(149, 34)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "5 - Assegni periodici corrisposti dal coniuge"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001004
        '
        Me.txtDB001004.DecimalDigits = 2
        Me.txtDB001004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001004.Location = New System.Drawing.Point(425, 53)
        Me.txtDB001004.Name = "txtDB001004"
        Me.txtDB001004.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001004.TabIndex = 7
        Me.txtDB001004.Text = "0,00"
        Me.txtDB001004.Value = 0R
        Me.txtDB001004.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(425, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(149, 34)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "4 - Altri redditi assimilati"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001003
        '
        Me.txtDB001003.DecimalDigits = 2
        Me.txtDB001003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001003.Location = New System.Drawing.Point(270, 53)
        Me.txtDB001003.Name = "txtDB001003"
        Me.txtDB001003.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001003.TabIndex = 5
        Me.txtDB001003.Text = "0,00"
        Me.txtDB001003.Value = 0R
        Me.txtDB001003.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001003.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(270, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(149, 34)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "3 - Redditi di pensione"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(161, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 34)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "2 - determinato/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "indeterminato"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbDB001002
        '
        UiComboBoxItem101.FormatStyle.Alpha = 0
        UiComboBoxItem101.IsSeparator = False
        UiComboBoxItem101.Text = ""
        UiComboBoxItem101.Value = CType(0S, Short)
        UiComboBoxItem102.FormatStyle.Alpha = 0
        UiComboBoxItem102.IsSeparator = False
        UiComboBoxItem102.Text = "1 - indeterminato"
        UiComboBoxItem102.Value = CType(1S, Short)
        UiComboBoxItem103.FormatStyle.Alpha = 0
        UiComboBoxItem103.IsSeparator = False
        UiComboBoxItem103.Text = "2 - determinato"
        UiComboBoxItem103.Value = CType(2S, Short)
        Me.cmbDB001002.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem101, UiComboBoxItem102, UiComboBoxItem103})
        Me.cmbDB001002.Location = New System.Drawing.Point(164, 55)
        Me.cmbDB001002.Name = "cmbDB001002"
        Me.cmbDB001002.Size = New System.Drawing.Size(100, 18)
        Me.cmbDB001002.TabIndex = 3
        Me.cmbDB001002.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtDB001001
        '
        Me.txtDB001001.DecimalDigits = 2
        Me.txtDB001001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001001.Location = New System.Drawing.Point(9, 53)
        Me.txtDB001001.Name = "txtDB001001"
        Me.txtDB001001.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001001.TabIndex = 1
        Me.txtDB001001.Text = "0,00"
        Me.txtDB001001.Value = 0R
        Me.txtDB001001.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001001.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(152, 34)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "1 - Redditi di lavoro dipendente e assimilati"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.UiGroupBox11)
        Me.UiTabPage2.Key = "UiTabPage2"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(861, 543)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "DATI FISCALI pag.2"
        '
        'UiGroupBox11
        '
        Me.UiGroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox11.Controls.Add(Me.UiGroupBox15)
        Me.UiGroupBox11.Controls.Add(Me.UiGroupBox14)
        Me.UiGroupBox11.Controls.Add(Me.UiGroupBox13)
        Me.UiGroupBox11.Controls.Add(Me.UiGroupBox8)
        Me.UiGroupBox11.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox11.Name = "UiGroupBox11"
        Me.UiGroupBox11.Size = New System.Drawing.Size(846, 530)
        Me.UiGroupBox11.TabIndex = 0
        Me.UiGroupBox11.Text = "DATI PER LA EVENTUALE COMPILAZIONE DELLA DICHIARAZIONE DEI REDDITI"
        Me.UiGroupBox11.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiGroupBox15
        '
        Me.UiGroupBox15.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox15.Controls.Add(Me.txtDB001068)
        Me.UiGroupBox15.Controls.Add(Me.Label63)
        Me.UiGroupBox15.Controls.Add(Me.txtDB001067)
        Me.UiGroupBox15.Controls.Add(Me.Label65)
        Me.UiGroupBox15.Controls.Add(Me.txtDB001066)
        Me.UiGroupBox15.Controls.Add(Me.Label73)
        Me.UiGroupBox15.Controls.Add(Me.txtDB001065)
        Me.UiGroupBox15.Controls.Add(Me.Label74)
        Me.UiGroupBox15.Location = New System.Drawing.Point(6, 245)
        Me.UiGroupBox15.Name = "UiGroupBox15"
        Me.UiGroupBox15.Size = New System.Drawing.Size(834, 79)
        Me.UiGroupBox15.TabIndex = 2
        Me.UiGroupBox15.Text = "CREDITI NON RIMBORSATI CONIUGE"
        Me.UiGroupBox15.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'txtDB001068
        '
        Me.txtDB001068.DecimalDigits = 2
        Me.txtDB001068.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001068.Location = New System.Drawing.Point(474, 53)
        Me.txtDB001068.Name = "txtDB001068"
        Me.txtDB001068.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001068.TabIndex = 7
        Me.txtDB001068.Text = "0,00"
        Me.txtDB001068.Value = 0R
        Me.txtDB001068.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001068.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(471, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(152, 34)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "68 - Credito cedolare secca non rimborsato"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001067
        '
        Me.txtDB001067.DecimalDigits = 2
        Me.txtDB001067.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001067.Location = New System.Drawing.Point(319, 53)
        Me.txtDB001067.Name = "txtDB001067"
        Me.txtDB001067.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001067.TabIndex = 5
        Me.txtDB001067.Text = "0,00"
        Me.txtDB001067.Value = 0R
        Me.txtDB001067.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001067.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(316, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(152, 34)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "67 - Credito di addizionale comunale all’Irpef non rimb."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001066
        '
        Me.txtDB001066.DecimalDigits = 2
        Me.txtDB001066.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001066.Location = New System.Drawing.Point(164, 53)
        Me.txtDB001066.Name = "txtDB001066"
        Me.txtDB001066.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001066.TabIndex = 3
        Me.txtDB001066.Text = "0,00"
        Me.txtDB001066.Value = 0R
        Me.txtDB001066.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001066.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(161, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(152, 34)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "66 - Credito di addizionale regionale all’Irpef non rimb."
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDB001065
        '
        Me.txtDB001065.DecimalDigits = 2
        Me.txtDB001065.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDB001065.Location = New System.Drawing.Point(9, 53)
        Me.txtDB001065.Name = "txtDB001065"
        Me.txtDB001065.Size = New System.Drawing.Size(149, 20)
        Me.txtDB001065.TabIndex = 1
        Me.txtDB001065.Text = "0,00"
        Me.txtDB001065.Value = 0R
        Me.txtDB001065.ValueType = Janus.Windows.GridEX.NumericEditValueType.Currency
        Me.txtDB001065.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(6, 16)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(152, 34)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "65 - Credito Irpef non rimborsato"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomCenter

    End Sub

End Class

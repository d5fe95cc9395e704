Partial Class frmCU
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCU))
        Me.txtAU001013.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001013.TabIndex = 24
        Me.txtAU001013.Text = "0,00"
        Me.txtAU001013.Value = 0.0R
        Me.txtAU001013.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001013.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(187, 232)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(174, 34)
        Me.Label78.TabIndex = 23
        Me.Label78.Text = "13 - Addizionale regionale a titolo d'imposta"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001012.DecimalDigits = 2
        Me.txtAU001012.Location = New System.Drawing.Point(10, 269)
        Me.txtAU001012.Name = "txtAU001012"
        Me.txtAU001012.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001012.TabIndex = 22
        Me.txtAU001012.Text = "0,00"
        Me.txtAU001012.Value = 0.0R
        Me.txtAU001012.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001012.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(10, 232)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(174, 34)
        Me.Label77.TabIndex = 21
        Me.Label77.Text = "12 - Addizionale regionale a titolo d'acconto"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001011.DecimalDigits = 2
        Me.txtAU001011.Location = New System.Drawing.Point(541, 209)
        Me.txtAU001011.Name = "txtAU001011"
        Me.txtAU001011.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001011.TabIndex = 20
        Me.txtAU001011.Text = "0,00"
        Me.txtAU001011.Value = 0.0R
        Me.txtAU001011.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001011.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(541, 188)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(174, 18)
        Me.Label76.TabIndex = 19
        Me.Label76.Text = "11 - Ritenute sospese"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001010.DecimalDigits = 2
        Me.txtAU001010.Location = New System.Drawing.Point(364, 209)
        Me.txtAU001010.Name = "txtAU001010"
        Me.txtAU001010.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001010.TabIndex = 18
        Me.txtAU001010.Text = "0,00"
        Me.txtAU001010.Value = 0.0R
        Me.txtAU001010.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001010.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(364, 188)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(174, 18)
        Me.Label75.TabIndex = 17
        Me.Label75.Text = "10 - Ritenute a titolo d'imposta"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001009.DecimalDigits = 2
        Me.txtAU001009.Location = New System.Drawing.Point(187, 209)
        Me.txtAU001009.Name = "txtAU001009"
        Me.txtAU001009.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001009.TabIndex = 16
        Me.txtAU001009.Text = "0,00"
        Me.txtAU001009.Value = 0.0R
        Me.txtAU001009.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001009.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(184, 190)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(174, 18)
        Me.Label72.TabIndex = 15
        Me.Label72.Text = "9 - Ritenute a titolo d'acconto"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001008.DecimalDigits = 2
        Me.txtAU001008.Location = New System.Drawing.Point(10, 209)
        Me.txtAU001008.Name = "txtAU001008"
        Me.txtAU001008.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001008.TabIndex = 14
        Me.txtAU001008.Text = "0,00"
        Me.txtAU001008.Value = 0.0R
        Me.txtAU001008.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001008.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 190)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(174, 18)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "8 - Imponibile"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001004.DecimalDigits = 2
        Me.txtAU001004.Location = New System.Drawing.Point(187, 101)
        Me.txtAU001004.Name = "txtAU001004"
        Me.txtAU001004.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001004.TabIndex = 6
        Me.txtAU001004.Text = "0,00"
        Me.txtAU001004.Value = 0.0R
        Me.txtAU001004.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001004.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(187, 65)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(171, 34)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "4 - Ammontare lordo corrisposto"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label64.Location = New System.Drawing.Point(6, 147)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(80, 13)
        Me.Label64.TabIndex = 11
        Me.Label64.Text = "6 - Codice"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtAU001005.DecimalDigits = 2
        Me.txtAU001005.Location = New System.Drawing.Point(364, 101)
        Me.txtAU001005.Name = "txtAU001005"
        Me.txtAU001005.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001005.TabIndex = 8
        Me.txtAU001005.Text = "0,00"
        Me.txtAU001005.Value = 0.0R
        Me.txtAU001005.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001005.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(361, 64)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(174, 34)
        Me.Label69.TabIndex = 7
        Me.Label69.Text = "5 - Somma non soggetta a ritenuta per regime convenzionale"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtAU001002.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAU001002.Location = New System.Drawing.Point(6, 101)
        Me.txtAU001002.MaxLength = 4
        Me.txtAU001002.Name = "txtAU001002"
        Me.txtAU001002.Size = New System.Drawing.Size(60, 20)
        Me.txtAU001002.TabIndex = 3
        Me.txtAU001002.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtAU001002.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label67.Location = New System.Drawing.Point(6, 85)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(60, 13)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "2 - Anno"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAU001003.Location = New System.Drawing.Point(72, 103)
        Me.chkAU001003.Name = "chkAU001003"
        Me.chkAU001003.Size = New System.Drawing.Size(112, 15)
        Me.chkAU001003.TabIndex = 4
        Me.chkAU001003.Text = "3 - Anticipazione"
        Me.chkAU001003.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.Label68.Location = New System.Drawing.Point(3, 27)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(80, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "1 - Causale"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtAU001007.DecimalDigits = 2
        Me.txtAU001007.Location = New System.Drawing.Point(541, 163)
        Me.txtAU001007.Name = "txtAU001007"
        Me.txtAU001007.Size = New System.Drawing.Size(171, 20)
        Me.txtAU001007.TabIndex = 10
        Me.txtAU001007.Text = "0,00"
        Me.txtAU001007.Value = 0.0R
        Me.txtAU001007.ValueType = Janus.Windows.GridEX.NumericEditValueType.CurrencyText
        Me.txtAU001007.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(541, 128)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(174, 34)
        Me.Label66.TabIndex = 9
        Me.Label66.Text = "7 - Altre somme non soggette a ritenuta"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.Location = New System.Drawing.Point(109, 612)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(91, 21)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "&Annulla"
        Me.cmdCancel.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.cmdOK.Location = New System.Drawing.Point(12, 613)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(91, 21)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(868, 644)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tabCertificazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCU"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Certificazione Unica 2015"
        CType(Me.tabCertificazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCertificazione.ResumeLayout(False)
        Me.tabPercipiente.ResumeLayout(False)
        CType(Me.grpTIPOINVIO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTIPOINVIO.ResumeLayout(False)
        Me.grpTIPOINVIO.PerformLayout()
        CType(Me.UiGroupBox38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox38.ResumeLayout(False)
        Me.UiGroupBox38.PerformLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox5.ResumeLayout(False)
        Me.UiGroupBox5.PerformLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox4.ResumeLayout(False)
        Me.UiGroupBox4.PerformLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.tabG.ResumeLayout(False)
        CType(Me.UiTabG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabG.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        CType(Me.UiGroupBox41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox41.ResumeLayout(False)
        Me.UiGroupBox41.PerformLayout()
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox6.ResumeLayout(False)
        CType(Me.UiGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox10.ResumeLayout(False)
        Me.UiGroupBox10.PerformLayout()
        CType(Me.UiGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox9.ResumeLayout(False)
        Me.UiGroupBox9.PerformLayout()
        CType(Me.UiGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox7.ResumeLayout(False)
        Me.UiGroupBox7.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        CType(Me.UiGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox11.ResumeLayout(False)
        CType(Me.UiGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox15.ResumeLayout(False)
        Me.UiGroupBox15.PerformLayout()
        CType(Me.UiGroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox14.ResumeLayout(False)
        Me.UiGroupBox14.PerformLayout()
        CType(Me.UiGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox13.ResumeLayout(False)
        Me.UiGroupBox13.PerformLayout()
        CType(Me.UiGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox8.ResumeLayout(False)
        Me.UiGroupBox8.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        CType(Me.UiGroupBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox19.ResumeLayout(False)
        CType(Me.UiGroupBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox20.ResumeLayout(False)
        Me.UiGroupBox20.PerformLayout()
        CType(Me.UiGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox21.ResumeLayout(False)
        Me.UiGroupBox21.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        CType(Me.UiGroupBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox17.ResumeLayout(False)
        CType(Me.UiGroupBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox23.ResumeLayout(False)
        Me.UiGroupBox23.PerformLayout()
        CType(Me.UiGroupBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox22.ResumeLayout(False)
        Me.UiGroupBox22.PerformLayout()
        CType(Me.UiGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox16.ResumeLayout(False)
        Me.UiGroupBox16.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        CType(Me.UiGroupBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox18.ResumeLayout(False)
        CType(Me.UiGroupBox30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox30.ResumeLayout(False)
        Me.UiGroupBox30.PerformLayout()
        CType(Me.UiGroupBox29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox29.ResumeLayout(False)
        Me.UiGroupBox29.PerformLayout()
        CType(Me.UiGroupBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox28.ResumeLayout(False)
        Me.UiGroupBox28.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        CType(Me.UiGroupBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox24.ResumeLayout(False)
        CType(Me.UiGroupBox32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox32.ResumeLayout(False)
        Me.UiGroupBox32.PerformLayout()
        CType(Me.UiGroupBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox31.ResumeLayout(False)
        Me.UiGroupBox31.PerformLayout()
        Me.UiTabPage7.ResumeLayout(False)
        CType(Me.UiGroupBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox25.ResumeLayout(False)
        CType(Me.UiGroupBox33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox33.ResumeLayout(False)
        Me.UiGroupBox33.PerformLayout()
        Me.UiTabPage8.ResumeLayout(False)
        CType(Me.UiGroupBox34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox34.ResumeLayout(False)
        CType(Me.UiGroupBox37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox37.ResumeLayout(False)
        Me.UiGroupBox37.PerformLayout()
        CType(Me.UiGroupBox36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox36.ResumeLayout(False)
        Me.UiGroupBox36.PerformLayout()
        CType(Me.UiGroupBox35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox35.ResumeLayout(False)
        CType(Me.UiGroupBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox26.ResumeLayout(False)
        Me.UiGroupBox26.PerformLayout()
        Me.UiTabPage9.ResumeLayout(False)
        CType(Me.UiGroupBox39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox39.ResumeLayout(False)
        Me.UiGroupBox39.PerformLayout()
        CType(Me.UiGroupBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox27.ResumeLayout(False)
        Me.UiGroupBox27.PerformLayout()
        Me.tabH.ResumeLayout(False)
        CType(Me.UiGroupBox40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox40.ResumeLayout(False)
        Me.UiGroupBox40.PerformLayout()
        CType(Me.UiGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox12.ResumeLayout(False)
        Me.UiGroupBox12.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

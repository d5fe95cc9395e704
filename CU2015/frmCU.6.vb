Imports ZallaFenGestioneErrore.basGestioneErrore
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX.EditControls

Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every check on the form in a fixed order and returns False at the first one the user
    ''' refuses. It returns True when every check passed or was accepted. Only a missing txtCF stops
    ''' without asking. Every other problem asks Yes/No: No selects the tab, focuses the field and
    ''' exits, and Yes sets DatoAnomaloDettagli and moves on to the next check.
    ''' </summary>
    Private Function ControllaDati() As Boolean

        ' Sets the default result before any check runs. Every branch below that stops the checks
        ' assigns False just before Exit Function. The caller therefore gets True only when the
        ' end of the checks is reached, either because nothing was wrong or because every prompt
        ' on the way was answered Yes.
        ControllaDati = True

        ' Cleared before any check so the flag reflects only this run. A Yes given in an earlier
        ' call must not mark a form that now passes cleanly.
        DatoAnomaloDettagli = False

        ' Installed before the first check so that every conversion or control access below is
        ' routed to err_ControllaDati instead of escaping to the caller.
        On Error GoTo err_ControllaDati

        ' True is assigned again once the error handler is active. If a later statement fails and
        ' the handler chooses Resume Next, the function carries on from there with this value. It
        ' still returns True unless a later refused prompt assigns False and exits.
        ControllaDati = True

        ' This is the only check with no option to continue. An empty or blank tax code always
        ' makes the function return False.
        If Trim(txtCF.Text) = "" Then
            ' The tab page is selected before Focus is called so the field is on screen when focus
            ' moves to it. A control on a hidden page cannot take focus.
            Me.tabCertificazione.TabPages("tabPercipiente").Selected = True

            ' An exclamation box with only an OK button. DatoAnomaloDettagli was cleared just
            ' above and no anomaly has been accepted yet, so on this path the function returns
            ' False with the flag still False.
            MsgBox("Campo 1 - Codice Fiscale obbligatorio.", MsgBoxStyle.Exclamation, "Controllo")
            ' Focus lands on the tax code box on the page selected just above, so the user can
            ' type the missing code at once and save again.
            txtCF.Focus()
            ControllaDati = False
            ' Exit Function returns before the err_ControllaDati label, so the cursor and Enabled
            ' resets in the handler never run on a normal refusal. The same holds for every Exit
            ' Function below.
            Exit Function
        Else
            ' A code made only of digits is checked with CheckPartitaIVA for "IT", and any other
            ' code goes to CheckCodFiscale. IsNumeric also accepts signs and separators, so such
            ' text takes the numeric branch too.
            If Not IsNumeric(txtCF.Text) Then
                ' CheckCodFiscale gets the untrimmed text, so spaces around the code reach the
                ' check as typed. Only the emptiness test above uses Trim.
                If Not CheckCodFiscale(txtCF.Text) Then
                    ' DefaultButton2 makes No the default answer, so pressing Enter on any of
                    ' these prompts stops the save. Only an explicit Yes lets an anomaly through.
                    If MsgBox("Campo 1 - Codice fiscale formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        ' No leaves the user on the registry tab with the offending box focused.
                        ' The same three steps follow every refused prompt below: select the tab,
                        ' focus the control, return False. Only the tab and the control change.
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtCF.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        ' Accepting the anomaly sets the flag but never resets it. One Yes
                        ' anywhere leaves DatoAnomaloDettagli True for the rest of the run.
                        DatoAnomaloDettagli = True
                    End If
                End If
            Else
                ' Digit-only text goes to CheckPartitaIVA with the country "IT". A failure shows
                ' the same message as the non-numeric branch, so the text on screen does not say
                ' which of the two routines rejected the code.
                If Not CheckPartitaIVA(txtCF.Text, "IT") Then
                    If MsgBox("Campo 1 - Codice fiscale formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtCF.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        ' The Yes path sets the same flag as the non-numeric branch. A caller
                        ' reading DatoAnomaloDettagli only learns that some check was overridden,
                        ' not which one.
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If
        End If


        'End Quadro A

        If Trim(txtCOGNOME.Text) = "" Then
            ' Unlike the tax code, a blank surname or company name can be let through with Yes.
            ' Text made only of spaces counts as blank because of the Trim in the test.
            If MsgBox("Campo 2 - Cognome o Denominazione obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                txtCOGNOME.Focus()
                ControllaDati = False
                Exit Function
            Else
                DatoAnomaloDettagli = True
            End If

        End If

        ' The raw length is tested, not the trimmed one. Only a 16-character txtCF makes the
        ' personal data below required: name, sex, birth date, birth place and province. Any other
        ' length skips all of them.
        If Len(txtCF.Text) = 16 Then

            ' Trim makes a name of only spaces count as missing. This check and the four after it
            ' sit inside the 16-character branch, so a digit-only 11-character code never reaches
            ' any of them.
            If Trim(txtNOME.Text) = "" Then
                If MsgBox("Campo 3 - Nome obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtNOME.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' SelectedValue is compared as Object. Under VB comparison rules, Nothing also equals
            ' an empty string or a zero value, so those count as not selected too.
            If cmbSESSO.SelectedValue = Nothing Then
                If MsgBox("Campo 4 - Sesso obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    cmbSESSO.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Only emptiness is tested. The birth date text is not parsed at this point, so any
            ' non-blank content passes.
            If Trim(txtDATANASCITA.Text) = "" Then
                If MsgBox("Campo 5 - Data nascita obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtDATANASCITA.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Birth place and birth province are tested one after the other. Each Yes moves on to
            ' the next test, so a record missing the birth date, place and province can raise
            ' three separate prompts in a row.
            If Trim(txtCOMUNENASCITA.Text) = "" Then
                If MsgBox("Campo 6 - Comune nascita obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtCOMUNENASCITA.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            If Trim(txtPRNASCITA.Text) = "" Then
                If MsgBox("Campo 7 - Provincia di nascita obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtPRNASCITA.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


        End If

        'Quadro C
        Dim ImportoQudadroDR As Decimal
        ' This residence block is reached only when field 11 of section G holds a nonzero amount.
        ' It sits outside the chkQuadroG test, so whatever is in txtDB001011 counts whether or not
        ' the G section is ticked.
        If txtDB001011.Value <> 0 Then
            ' SelectedValue is compared with a string as Object. An unselected combo compares like
            ' an empty string, which is not "Z", so it moves on to the next test.
            If cmbCATECORIEPARTICOLARI.SelectedValue <> "Z" Then
                ' Both category tests must be passed to reach the residence prompts. Category "Z"
                ' or "Z1" therefore skips all three, while any other category, including none
                ' selected, reaches them.
                If cmbCATECORIEPARTICOLARI.SelectedValue <> "Z1" Then
                    ' Fields 20, 21 and 22 are tested in that order, each with its own prompt. A
                    ' completely blank residence can ask three times before the checks move on.
                    If Trim(txtCOMUNE2014.Text) = "" Then
                        If MsgBox("Campo 20 - Comune obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                            txtCOMUNE2014.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                    If Trim(txtPR2014.Text) = "" Then
                        If MsgBox("Campo 21 - Provincia obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                            txtPR2014.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                    If Trim(txtCODICECOMUNE2014.Text) = "" Then
                        If MsgBox("Campo 22 - Codice Comune obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                            txtCODICECOMUNE2014.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If
            End If
        End If
        ' When section H is enabled and its field 1 is "N", the residence fields 20 to 25 become
        ' required. This applies whatever section G contains.
        If chkQuadroH.Checked = True Then
            ' Object comparison with "N": an unselected combo compares as an empty string, so it
            ' does not match and the whole block is skipped.
            If cmbAU001001.SelectedValue = "N" Then
                ' Fields 20 to 22 are tested here on their own terms, apart from the field-11
                ' block above, because this block depends only on section H and field 1 being "N".
                If Trim(txtCOMUNE2014.Text) = "" Then
                    If MsgBox("Campo 20 - Comune obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtCOMUNE2014.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If Trim(txtPR2014.Text) = "" Then
                    If MsgBox("Campo 21 - Provincia obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtPR2014.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If Trim(txtCODICECOMUNE2014.Text) = "" Then
                    If MsgBox("Campo 22 - Codice Comune obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtCODICECOMUNE2014.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                ' Fields 23 to 25 are the second set of residence fields. Only this section H path
                ' requires them. The field-11 block above never looks at them.
                If Trim(txtCOMUNE2015.Text) = "" Then
                    If MsgBox("Campo 23 - Comune obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtCOMUNE2015.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If Trim(txtPR2015.Text) = "" Then
                    If MsgBox("Campo 24 - Provincia obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtPR2015.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If Trim(txtCODICECOMUNE2015.Text) = "" Then
                    If MsgBox("Campo 25 - Codice Comune obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtCODICECOMUNE2015.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If
        End If

        ' controlli quadro D

        If Trim(txtRCF.Text) <> "" Then
            ' Field 30 uses the same split as field 1: non-numeric text goes to CheckCodFiscale,
            ' numeric text to CheckPartitaIVA. An empty field skips both, so this code is
            ' optional.
            If Not IsNumeric(txtRCF.Text) Then
                If Not CheckCodFiscale(txtRCF.Text) Then
                    If MsgBox("Campo 30 - Codice fiscale formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtRCF.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            Else
                If Not CheckPartitaIVA(txtRCF.Text, "IT") Then
                    If MsgBox("Campo 30 - Codice fiscale formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                        txtRCF.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If
        End If

        ' A foreign tax code in txtECF requires a country code. An empty txtECF skips the check.
        If Trim(txtECF.Text) <> "" Then
            ' Only a foreign tax code with no country prompts. A country chosen without a foreign
            ' tax code is never questioned here.
            If cmbECODICESTATO.SelectedValue = Nothing Then
                If MsgBox("Campo 43 - Codice stato estero obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    cmbECODICESTATO.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If
        End If


        ' The protocol fields are checked only while grpTIPOINVIO is shown. When the group is
        ' hidden, neither value is looked at.
        If grpTIPOINVIO.Visible Then
            ' Text is compared with a number, so VB converts it to Double first. "000" counts as
            ' zero here. Text that cannot be converted raises an error that goes to
            ' err_ControllaDati.
            If txtPROTOCOLLO_SOST_ANN.Text = 0 Then
                If MsgBox("Campo protocollo telematico non corretto. Previsti 17 numeri. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtPROTOCOLLO_SOST_ANN.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If
            ' Checks the raw text length, exactly 17 characters. A value can pass the zero test
            ' above and still fail here, and each failure asks separately.
            If Len(Me.txtPROTOCOLLO_SOST_ANN.Text) <> 17 Then
                ' Length counts every character, so a 16-character value or a 17-digit value with
                ' a trailing space prompts, while exactly 17 characters pass.
                If MsgBox("Campo protocollo telematico non corretto. Previsti 17 numeri. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtPROTOCOLLO_SOST_ANN.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If
            ' The six-character protocol gets the same two tests: a numeric zero first, then an
            ' exact length of 6. For example "000000" fails the zero test and passes the length
            ' test, while "123" passes the first and fails the second.
            If txtPROTOCOLLO.Text = 0 Then
                If MsgBox("Campo protocollo non corretto. Previsti 6 numeri. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtPROTOCOLLO.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If
            ' Checks for exactly 6 characters of raw text. Leading or trailing spaces count toward
            ' the length.
            If Len(Me.txtPROTOCOLLO.Text) <> 6 Then
                If MsgBox("Campo protocollo non corretto. Previsti 6 numeri. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabPercipiente").Selected = True
                    txtPROTOCOLLO.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If
        End If

        '-----------------------------QUADRO G-------------------------------------------
        If chkQuadroG.Checked Then


            ' Field 2 of section G is required whenever the section is enabled, regardless of any
            ' amounts.
            If cmbDB001002.SelectedValue = Nothing Then
                ' Inside section G every refused prompt selects tabG and then one of its inner
                ' pages. Selecting the outer tab first makes the inner page, and the control on
                ' it, visible before Focus is called.
                If MsgBox("Campo 2 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    ' UiTabPage1 holds the first group of section G fields, up to field 38. The
                    ' inner page named in each later check shows where its focused control lives.
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    cmbDB001002.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' SEZIONE 3
            If (txtDB001006.Value + txtDB001007.Value) = 0 Then
                ' The days in fields 6 and 7 must add up to at least 1. For example 0 + 0 prompts
                ' here, while 200 + 100 = 300 passes this test and the upper bound below.
                If MsgBox("La somma dei campi 6 e 7  deve essere un valore tra 1 e 365. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001006.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


            ' The upper bound uses >= 366, so a total of 365 passes and 366 prompts. For example
            ' 300 + 70 = 370 prompts even though each field alone is within range.
            If (txtDB001006.Value + txtDB001007.Value) >= 366 Then
                If MsgBox("La somma dei campi 6 e 7  non può superare 365. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001006.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' When field 7 is zero, field 6 alone must be between 1 and 365. The block below
            ' applies the same rule to field 7 when field 6 is zero.
            If txtDB001007.Value = 0 Then
                ' Bounds are exclusive: 0 and 366 prompt, 1 to 365 pass. A negative field 6 also
                ' prompts through the <= 0 test. With both fields at zero, this block and the next
                ' both apply, each with its own prompt.
                If txtDB001006.Value <= 0 Or txtDB001006.Value >= 366 Then
                    If MsgBox("Campo 6 indicare un valore compreso tra 1 e 365. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001006.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001006.Value = 0 Then
                ' Mirror of the previous block for field 7. Focus goes to field 7 because it is
                ' the field whose value is out of range.
                If txtDB001007.Value <= 0 Or txtDB001007.Value >= 366 Then
                    If MsgBox("Campo 7 indicare un valore compreso tra 1 e 365. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001007.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If


            ' A start date in field 8 is required as soon as field 1 or field 4 is nonzero. Each
            ' of the two fields gets its own prompt, so an empty date can ask twice.
            If txtDB001008.Text = "" Then

                ' The date text is compared exactly with an empty string, without Trim, so only a
                ' truly empty text counts as missing for this rule.
                If txtDB001001.Value <> 0 Then
                    If MsgBox("Campo 8 Data inizio obbligatorio se compilato il Campo 1 Redditi di lavoro dipendente. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001008.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001008.Text = "" Then
                ' Second trigger for the same date, this time field 4. With fields 1 and 4 both
                ' nonzero and the date empty, a Yes on the first prompt leads straight into this
                ' one.
                If txtDB001004.Value <> 0 Then
                    If MsgBox("Campo 8 Data inizio obbligatorio se compilato il Campo 4 Altri redditi assimilati. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001008.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' The four caps below apply only while box 191 is ticked and txtDB001101 is positive.
            ' Their common base is fields 1 + 3 + 4 + 5. For example, 20000 + 0 + 1000 + 0 gives a
            ' ceiling of 21000 for fields 11, 12, 19 and for 16 + 17.
            If chkDB001191.Checked = True And txtDB001101.Value > 0 Then
                ' The four-field base is recomputed in this test and in each of the three below.
                ' For example, with a base of 21000, field 11 = 21000 passes and 21000.01 prompts.
                If txtDB001011.Value > txtDB001001.Value + txtDB001003.Value + txtDB001004.Value + txtDB001005.Value Then
                    If MsgBox("Il campo 11 non può essere superiore alla somma del campo 1 + campo 3 + campo 4 + campo 5 se è barrata la casella 191 e il campo 101 è maggiore di 0. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001011.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If chkDB001191.Checked = True And txtDB001101.Value > 0 Then
                ' Field 12 gets the same cap as field 11. The box-191 and field-101 condition is
                ' evaluated again for each cap instead of once for the whole group.
                If txtDB001012.Value > txtDB001001.Value + txtDB001003.Value + txtDB001004.Value + txtDB001005.Value Then
                    If MsgBox("Il campo 12 non può essere superiore alla somma del campo 1 + campo 3 + campo 4 + campo 5 se è barrata la casella 191 e il campo 101 è maggiore di 0. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001012.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If chkDB001191.Checked = True And txtDB001101.Value > 0 Then
                ' The two fields are added before comparing. Field 16 = 15000 and field 17 = 7000
                ' give 22000, which goes over a 21000 base even though each field alone is below
                ' it.
                If txtDB001016.Value + txtDB001017.Value > txtDB001001.Value + txtDB001003.Value + txtDB001004.Value + txtDB001005.Value Then
                    If MsgBox("La somma del campo 16 e 17 non può essere superiore alla somma del campo 1 + campo 3 + campo 4 + campo 5 se è barrata la casella 191 e il campo 101 è maggiore di 0. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001016.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If chkDB001191.Checked = True And txtDB001101.Value > 0 Then
                ' Last of the four capped fields. When box 191 is unticked, or field 101 is 0 or
                ' less, none of these four caps applies.
                If txtDB001019.Value > txtDB001001.Value + txtDB001003.Value + txtDB001004.Value + txtDB001005.Value Then
                    If MsgBox("Il campo 19 non può essere superiore alla somma del campo 1 + campo 3 + campo 4 + campo 5 se è barrata la casella 191 e il campo 101 è maggiore di 0. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage1").Selected = True
                        txtDB001019.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Each of fields 20, 21, 23 and 24 is capped by one earlier field: 11, 12, 16 and 17
            ' respectively.
            If txtDB001020.Value > txtDB001011.Value Then
                ' This cap applies whenever section G is ticked, with no box-191 condition. Field
                ' 20 equal to field 11 passes, and any excess prompts.
                If MsgBox("Il campo 20 non può essere superiore al campo 11. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001020.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            If txtDB001021.Value > txtDB001012.Value Then
                If MsgBox("Il campo 21 non può essere superiore al campo 12. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001021.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 23 is tied to field 16 alone, not to the 16 + 17 total used in the box-191
            ' caps above.
            If txtDB001023.Value > txtDB001016.Value Then
                If MsgBox("Il campo 23 non può essere superiore al campo 16. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001023.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 24 pairs with field 17 in the same way, which completes the single-field caps
            ' on 20, 21, 23 and 24.
            If txtDB001024.Value > txtDB001017.Value Then
                If MsgBox("Il campo 24 non può essere superiore al campo 17. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001024.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Fields 36, 37 and 38 are capped by 31 + 32, by 33, and by 34 + 35. Fields 56, 57 and
            ' 58 on the next sub-tab follow the same pattern with 51 to 55.
            If txtDB001036.Value > txtDB001031.Value + txtDB001032.Value Then
                ' Example: 31 = 400 and 32 = 100 allow field 36 up to 500, and 500.01 prompts.
                If MsgBox("Il campo 36 non può essere superiore alla somma del campo 31 più il campo 32. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001036.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 37 has a single source field, 33, so the cap is a plain comparison.
            If txtDB001037.Value > txtDB001033.Value Then
                If MsgBox("Il campo 37 non può essere superiore al campo 33. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001037.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Two-field cap like the one on field 36, using fields 34 and 35.
            If txtDB001038.Value > txtDB001034.Value + txtDB001035.Value Then
                If MsgBox("Il campo 38 non può essere superiore alla somma del campo 34 più il campo 35. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage1").Selected = True
                    txtDB001038.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


            ' From here on the checks belong to the second sub-tab of section G, so UiTabPage2 is
            ' selected before focusing.
            If txtDB001056.Value > txtDB001051.Value + txtDB001052.Value Then
                ' Same rule as field 36, applied to the later group of fields: field 56 is capped
                ' by 51 + 52.
                If MsgBox("Il campo 56 non può essere superiore alla somma del campo 51 più il campo 52. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage2").Selected = True
                    txtDB001056.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 57 is capped by field 53 alone, as field 37 is by field 33.
            If txtDB001057.Value > txtDB001053.Value Then
                If MsgBox("Il campo 57 non può essere superiore al campo 53. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage2").Selected = True
                    txtDB001057.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 58 is capped by 54 + 55, which completes the later group of caps.
            If txtDB001058.Value > txtDB001054.Value + txtDB001055.Value Then
                If MsgBox("Il campo 58 non può essere superiore alla somma del campo 54 più il campo 55. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage2").Selected = True
                    txtDB001058.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Each nonzero amount in fields 72, 74, 76, 78, 80 and 82 requires the choice in the
            ' field numbered one below it: 71, 73, 75, 77, 79, 81.
            If txtDB001072.Value <> 0 Then
                ' A nonzero amount with no choice selected prompts. A choice left set while the
                ' amount is zero is not questioned. The same one-way rule holds for each pair
                ' below.
                If cmbDB001071.SelectedValue = Nothing Then
                    If MsgBox("Campo 71 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage2").Selected = True
                        cmbDB001071.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001074.Value <> 0 Then
                If cmbDB001073.SelectedValue = Nothing Then
                    If MsgBox("Campo 73 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage2").Selected = True
                        cmbDB001073.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001076.Value <> 0 Then
                ' Each amount and choice pair is tested on its own, so several missing choices
                ' produce one prompt each, in field order, as long as the user keeps answering
                ' Yes.
                If cmbDB001075.SelectedValue = Nothing Then
                    If MsgBox("Campo 75 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage2").Selected = True
                        cmbDB001075.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001078.Value <> 0 Then
                If cmbDB001077.SelectedValue = Nothing Then
                    If MsgBox("Campo 77 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage2").Selected = True
                        cmbDB001077.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001080.Value <> 0 Then
                If cmbDB001079.SelectedValue = Nothing Then
                    If MsgBox("Campo 79 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage2").Selected = True
                        cmbDB001079.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            If txtDB001082.Value <> 0 Then
                If cmbDB001081.SelectedValue = Nothing Then
                    If MsgBox("Campo 81 obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage2").Selected = True
                        cmbDB001081.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Category "Z" or "Z1" forbids field 101 entirely, before the 43% cap below is looked
            ' at.
            If cmbCATECORIEPARTICOLARI.SelectedValue = "Z" Or cmbCATECORIEPARTICOLARI.SelectedValue = "Z1" Then
                ' Reached only for category Z or Z1. A Yes here still lets the 43% test below run
                ' against the same field 101.
                If txtDB001101.Value <> 0 Then
                    ' The focus moves to UiTabPage3, which holds field 101 and the fields up to
                    ' 121 tested below.
                    If MsgBox("In presenza del caso particolare 'Z' o 'Z1' il campo 101 non deve essere compilato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        txtDB001101.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

            End If

            ' This base is computed only inside section G. It is the same sum used by the caps on
            ' fields 11 to 19 above.
            ImportoQudadroDR = txtDB001001.Value + txtDB001003.Value + txtDB001004.Value + txtDB001005.Value

            Dim Limite As Decimal = 0
            ' With a zero base, Limite stays 0, so any nonzero field 101 is flagged. Decimal keeps
            ' the exact result: a base of 10000 gives 4300, and a base of 1001 gives 430.43.
            If ImportoQudadroDR <> 0 Then
                Limite = (ImportoQudadroDR * 43) / 100
            End If

            ' A zero field 101 skips the cap entirely. The zero-base case above can therefore only
            ' prompt when field 101 holds some value.
            If txtDB001101.Value <> 0 Then
                If txtDB001101.Value > Limite Then
                    If MsgBox("Il campo 101 non può essere superiore al 43% della somma del campo 1 più il campo 3 più il campo 4 più il campo 5. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        txtDB001101.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Field 107 has a fixed upper bound of 1880. There is no lower bound.
            If txtDB001107.Value > 1880 Then
                ' 1880 itself passes, and anything above it, such as 1880.01, prompts.
                If MsgBox("Il campo 107 non può essere superiore a 1.880. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage3").Selected = True
                    txtDB001107.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Holds the five-field total that the field-113 rule below compares with field 101 and
            ' with field 113.
            Dim CampoSomma_1131 As Decimal = 0

            ' The sum of fields 102, 103, 107, 108 and 109 is compared with field 101 and field
            ' 113 just below.
            CampoSomma_1131 = txtDB001102.Value + txtDB001103.Value + txtDB001107.Value + txtDB001108.Value + txtDB001109.Value

            ' The field-113 rule applies only while the total is below field 101. When the total
            ' equals or exceeds field 101, field 113 is not checked at all.
            If CampoSomma_1131 < txtDB001101.Value Then
                ' Both inequalities must hold to prompt, so field 113 may match either value.
                ' Example: 101 = 1000 and a total of 600 accept 113 = 600 or 113 = 1000, while 113
                ' = 800 prompts.
                If CampoSomma_1131 <> txtDB001113.Value And txtDB001101.Value <> txtDB001113.Value Then
                    If MsgBox("Il campo 113 deve essere uguale alla somma dei campi 102 103 107 108 109 o deve essere uguale al campo 101. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        txtDB001113.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Fields 115 to 118 go together. With 115 empty, none of 116, 117 or 118 may be
            ' filled. With 115 set, all three are required. Every prompt in this block focuses
            ' field 115, so the user starts from the selector.
            If cmbDB001115.SelectedValue = Nothing Then
                ' Field 115 has no selection in this branch, so each of 116, 117 and 118 that is
                ' filled prompts on its own, and every prompt focuses the selector.
                If txtDB001116.Text <> "" Then
                    If MsgBox("Il campo 115 è obbligatorio se compilato il campo 116. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001115.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                ' Field 117 is numeric, so only a nonzero value counts as filled. A zero never
                ' triggers this prompt.
                If txtDB001117.Value <> 0 Then
                    If MsgBox("Il campo 115 è obbligatorio se compilato il campo 117. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001115.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If txtDB001118.Value <> 0 Then
                    If MsgBox("Il campo 115 è obbligatorio se compilato il campo 118. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001115.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            Else
                ' Field 116 is text and is tested exactly against an empty string. Fields 117 and
                ' 118 below are numeric, and for them zero counts as missing.
                If txtDB001116.Text = "" Then
                    If MsgBox("Il campo 116 è obbligatorio se compilato il campo 115. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001115.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If txtDB001117.Value = 0 Then
                    If MsgBox("Il campo 117 è obbligatorio se compilato il campo 115. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001115.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                If txtDB001118.Value = 0 Then
                    If MsgBox("Il campo 118 è obbligatorio se compilato il campo 115. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001115.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Field 119 matters only when field 1 is nonzero. The value 1 requires field 120. Any
            ' other value requires field 120 to be zero and field 121 to be nonzero.
            If txtDB001001.Value <> 0 Then
                ' This check is reached only when field 1 is nonzero. Otherwise the whole 119 to
                ' 121 group is skipped.
                If cmbDB001119.SelectedValue = Nothing Then
                    If MsgBox("Il campo 119 è obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001119.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                ' Numeric zero is tested as well as Nothing, so a zero value bound to the combo is
                ' also treated as no choice.
                If cmbDB001119.SelectedValue = 0 Then
                    If MsgBox("Il campo 119 è obbligatorio. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage3").Selected = True
                        cmbDB001119.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
                ' Object comparison with 1: a selected value of 1, or text that converts to 1,
                ' takes this branch. Every other value, including no selection, which compares
                ' like zero, goes to the Else branch.
                If cmbDB001119.SelectedValue = 1 Then
                    If txtDB001120.Value = 0 Then
                        If MsgBox("Il campo 120 è obbligatorio se il campo 119 è uguale a 1. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage3").Selected = True
                            txtDB001120.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                Else
                    ' In the Else branch field 120 must be zero and field 121 nonzero. For example
                    ' 119 = 2 with 120 = 0 and 121 = 500 passes both tests.
                    If txtDB001120.Value <> 0 Then
                        If MsgBox("Il campo 120 deve essere 0 se il campo 119 è uguale a 2. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage3").Selected = True
                            txtDB001120.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                    If txtDB001121.Value = 0 Then
                        If MsgBox("Il campo 121 è obbligatorio se il campo 119 è uguale a 2. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage3").Selected = True
                            txtDB001121.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If
            End If


            '-------------------------------------------------------

            If cmbDB001141.SelectedValue = Nothing Then

                ' The eleven numeric fields 142 to 144 and 146 to 153 are added together. A
                ' nonzero total means at least one of them holds a value. For example, only field
                ' 150 = 2 gives a total of 2 and prompts.
                If txtDB001142.Value + txtDB001143.Value + txtDB001144.Value + txtDB001146.Value + txtDB001147.Value + txtDB001148.Value + txtDB001149.Value + txtDB001150.Value + txtDB001151.Value + txtDB001152.Value + txtDB001153.Value <> 0 Then
                    If MsgBox("Il campo 141 è obbligatorio se è presente almeno un campo da 142 a 153. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage4").Selected = True
                        cmbDB001141.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                ' Field 145 is a date typed as text, so it is tested for being non-empty rather
                ' than added to the numeric sum above.
                If txtDB001145.Text <> "" Then
                    ' Same message as the numeric test. With field 141 empty, numbers present and
                    ' a date typed, a Yes on the first prompt leads to this second one.
                    If MsgBox("Il campo 141 è obbligatorio se è presente almeno un campo da 142 a 153. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage4").Selected = True
                        cmbDB001141.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

            Else
                ' The Then branch is empty on purpose. Field 141 equal to 4 with field 144 nonzero
                ' waives the requirement for a value in field 142 or 143. Every other value of 141
                ' needs one of them.
                If cmbDB001141.SelectedValue = 4 And txtDB001144.Value <> 0 Then
                Else
                    ' Example: field 141 set to 2 with 142 = 0 and 143 = 0 prompts, while 142 =
                    ' 100 alone satisfies the rule.
                    If txtDB001142.Value + txtDB001143.Value = 0 Then
                        If MsgBox("Se campo 141 è compilato deve essere presente un valore nel campo 142 o 143. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage4").Selected = True
                            txtDB001142.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If

                ' Field 147 is allowed only when field 141 is 3. Its value is capped at 2583. The
                ' two rules prompt separately, so one value can raise both.
                If txtDB001147.Value <> 0 Then
                    ' SelectedValue is compared numerically with 3, so a bound string "3" also
                    ' counts as 3. No selection compares like zero and prompts.
                    If cmbDB001141.SelectedValue <> 3 Then
                        If MsgBox("Il campo 147 può essere valorizzato solo se il campo 141 assume il valore 3. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage4").Selected = True
                            txtDB001147.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                    ' 2583 passes and any higher value prompts, whatever field 141 holds. This
                    ' test runs even after a Yes on the 141 test above.
                    If txtDB001147.Value > 2583 Then
                        If MsgBox("Il campo 147 può essere maggiore di 2.583,00. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage4").Selected = True
                            txtDB001147.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If
            End If

            If txtDB001145.Text <> "" Then
                ' IsDate parses using the current culture, so whether a day/month order is
                ' accepted depends on the machine's regional settings.
                If Not IsDate(txtDB001145.Text) Then
                    If MsgBox("Il campo 145 non è una data valida. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage4").Selected = True
                        cmbDB001141.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Field 150 has a fixed upper bound of 19.
            If txtDB001150.Value > 19 Then
                ' 19 passes and 20 prompts. Values below zero are not tested.
                If MsgBox("Il campo 150 non può essere maggiore di 19. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage4").Selected = True
                    txtDB001150.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Fields 152 and 153 are capped by fields 142 and 143 respectively.
            If txtDB001152.Value > txtDB001142.Value Then
                ' Each cap is a plain comparison. With both fields at zero nothing prompts, while
                ' field 152 filled with field 142 at zero always prompts.
                If MsgBox("Il campo 152 non può essere maggiore del campo 142. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage4").Selected = True
                    txtDB001152.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 153 follows field 143 the same way field 152 follows field 142.
            If txtDB001153.Value > txtDB001143.Value Then
                If MsgBox("Il campo 153 non può essere maggiore del campo 143. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage4").Selected = True
                    txtDB001153.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 172 may not exceed field 171.
            If txtDB001172.Value > txtDB001171.Value Then
                ' Example: field 171 = 300 allows field 172 up to 300, and 300.01 prompts.
                If MsgBox("Il campo 172 non può essere maggiore del campo 171. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage4").Selected = True
                    txtDB001172.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


            ' With field 205 zero, field 201 alone may not exceed 3000. The check at 1062 covers
            ' the case where 205 is nonzero.
            If txtDB001205.Value = 0 And txtDB001201.Value > 3000 Then
                ' Example: with field 205 at 0, field 201 = 3000 passes and 3000.01 prompts. When
                ' field 205 is nonzero this test is skipped.
                If MsgBox("Il campo 201 non può essere maggiore dim 3.000 se il campo 205 è uguale a 0. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage5").Selected = True
                    txtDB001205.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            '-------------------------------------------------------

            If txtDB001202.Value <> 0 And chkDB001204.Checked Then
                ' Field 202 and box 204 exclude each other. Any nonzero field 202 with the box
                ' ticked prompts, whatever the amount.
                If MsgBox("Il campo 202 non può essere valorizzato se spuntato il dato 204. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage5").Selected = True
                    txtDB001202.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


            ' Field 203 is capped by field 202. This runs even when box 204 forced 202 to stay
            ' empty, so any positive 203 then fails.
            If txtDB001203.Value > txtDB001202.Value Then
                If MsgBox("Il campo 203 non può essere maggiore del campo 202. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage4").Selected = True
                    txtDB001203.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


            ' With field 205 nonzero, 205 + 201 may not exceed 3000. For example, 2500 + 600 =
            ' 3100 is flagged, while 2500 + 500 passes.
            If txtDB001205.Value <> 0 Then
                ' The outer test keeps this cap apart from the earlier field-201 test, which
                ' handles a zero field 205, so for any given record only one of the two 3000 caps
                ' can apply.
                If txtDB001205.Value + txtDB001201.Value > 3000 Then
                    If MsgBox("Il campo 205 più 203 non può essere maggiore di 3.000. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage5").Selected = True
                        txtDB001205.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            '-------------------------------------------------------

            If txtDB001223.Value > txtDB001222.Value Then
                ' Plain pairwise cap: field 223 must not exceed field 222.
                If MsgBox("Il campo 223 non può essere maggiore del campo 222. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage5").Selected = True
                    txtDB001223.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Fields 245 and 246 are capped by 243 and 244 respectively, each with its own prompt.
            If txtDB001245.Value > txtDB001243.Value Then
                If MsgBox("Il campo 245 non può essere maggiore del campo 243. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage5").Selected = True
                    txtDB001245.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            If txtDB001246.Value > txtDB001244.Value Then
                If MsgBox("Il campo 246 non può essere maggiore del campo 244. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage5").Selected = True
                    txtDB001246.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Last cap on UiTabPage5. The checks after it move to the 300-series fields on
            ' UiTabPage6.
            If txtDB001264.Value > txtDB001263.Value Then
                If MsgBox("Il campo 264 non può essere maggiore del campo 263. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage5").Selected = True
                    txtDB001264.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Each of fields 301 to 304 is first capped by its source field (1, 3, 4, 5) and then
            ' must equal its mirror field (308, 309, 310, 311). For example, 301 = 5000 needs
            ' field 1 ≥ 5000 and field 308 = 5000.
            If txtDB001301.Value > txtDB001001.Value Then
                If MsgBox("Il campo 301 non può essere maggiore del campo 1. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001301.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' The equality test runs even after a Yes on the cap above. Field 301 = 5000 with
            ' field 308 = 4000 prompts here whatever field 1 holds.
            If txtDB001301.Value <> txtDB001308.Value Then
                If MsgBox("Il campo 301 deve essere uguale al campo 308. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001301.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Same cap-then-equality pair for field 302, against field 3 and field 309.
            If txtDB001302.Value > txtDB001003.Value Then
                If MsgBox("Il campo 302 non può essere maggiore del campo 3. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001302.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            If txtDB001302.Value <> txtDB001309.Value Then
                If MsgBox("Il campo 302 deve essere uguale al campo 309. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001302.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Same pair for field 303, against field 4 and field 310.
            If txtDB001303.Value > txtDB001004.Value Then
                If MsgBox("Il campo 303 non può essere maggiore del campo 4. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001303.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            If txtDB001303.Value <> txtDB001310.Value Then
                If MsgBox("Il campo 303 deve essere uguale al campo 310. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001303.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Same pair for field 304, against field 5 and field 311. This ends the mirror checks.
            If txtDB001304.Value > txtDB001005.Value Then
                If MsgBox("Il campo 304 non può essere maggiore del campo 5. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001304.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            If txtDB001304.Value <> txtDB001311.Value Then
                If MsgBox("Il campo 304 deve essere uguale al campo 311. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage6").Selected = True
                    txtDB001304.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' The tax code in field 305 is optional. When filled it must pass CheckCodFiscale,
            ' with no numeric alternative.
            If Trim(txtDB001305.Text) <> "" Then
                ' Unlike fields 1 and 30, digit-only text is not sent to CheckPartitaIVA here.
                ' Every non-blank value goes to CheckCodFiscale.
                If Not CheckCodFiscale(txtDB001305.Text) Then
                    If MsgBox("Campo 305 - Codice fiscale formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage6").Selected = True
                        txtDB001305.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Apart from the check for a missing tick, the spouse checks run only while chkDB801001
            ' is ticked. The spouse tax code is then required and must pass CheckCodFiscale, and the
            ' number of months must be between 1 and 12.
            If chkDB801001.Checked Then
                ' Text made only of spaces counts as blank. After a Yes, the format test below is
                ' skipped because the trimmed text is still empty.
                If Trim(txtDB801004.Text) = "" Then
                    If MsgBox("Il campo Codice fiscale coniuge obbligatorio.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage7").Selected = True
                        txtDB801004.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                ' Runs only for non-blank text, so a blank code accepted just above is never
                ' passed to CheckCodFiscale.
                If Trim(txtDB801004.Text) <> "" Then
                    If Not CheckCodFiscale(txtDB801004.Text) Then
                        If MsgBox("Il campo Codice fiscale coniuge formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage7").Selected = True
                            txtDB801004.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If

                ' Bounds are exclusive on both sides, so 0 and 13 fail and 1 to 12 pass.
                If udDB801005.Value <= 0 Or udDB801005.Value >= 13 Then
                    If MsgBox("Il campo mesi a carico coniuge deve essere compreso tra 1 e 12. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage7").Selected = True
                        udDB801005.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

            Else
                ' With the spouse box unticked, a typed spouse code is the only spouse value
                ' checked. The months control is not looked at on this path.
                If Trim(txtDB801004.Text) <> "" Then
                    If Not chkDB801001.Checked Then
                        If MsgBox("In presenza del Codice fiscale del coniuge è obbligatorio spuntare il campo coniuge. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage7").Selected = True
                            chkDB801001.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If
            End If

            ' These five variables alias the controls of one dependant row so one set of checks
            ' serves rows 2 to 9. Their starting values match Case 2, so none of them is ever
            ' Nothing inside the loop.
            Dim CodiceFiscale As EditBox = txtDB802004
            ' All five aliases are typed as the Janus control classes, so the loop can read Text,
            ' SelectedValue and Value, and call Focus, on whichever row is current.
            Dim Sesso As UIComboBox = cmbDB802001
            Dim MeseAC3 As IntegerUpDown = udDB802005
            Dim MeseAC3_99 As IntegerUpDown = udDB802006
            Dim Detraizone As NumericEditBox = txtDB802A07

            ' Each pass re-points the aliases at row i. Adding a row needs both a new Case and a
            ' higher loop bound. A row without a Case would silently repeat the checks of the
            ' previous row.
            For i As Integer = 2 To 9
                ' Each Case only re-points the aliases. The checks after End Select are the same
                ' for every row, so a refused prompt focuses the control of the row being checked.
                Select Case i
                    Case 2
                        CodiceFiscale = txtDB802004
                        Sesso = cmbDB802001
                        MeseAC3 = udDB802005
                        MeseAC3_99 = udDB802006
                        Detraizone = txtDB802A07
                    Case 3
                        CodiceFiscale = txtDB803004
                        Sesso = cmbDB803001
                        MeseAC3 = udDB803005
                        MeseAC3_99 = udDB803006
                        Detraizone = txtDB803A07
                    Case 4
                        CodiceFiscale = txtDB804004
                        Sesso = cmbDB804001
                        MeseAC3 = udDB804005
                        MeseAC3_99 = udDB804006
                        Detraizone = txtDB804A07
                    Case 5
                        CodiceFiscale = txtDB805004
                        Sesso = cmbDB805001
                        MeseAC3 = udDB805005
                        MeseAC3_99 = udDB805006
                        Detraizone = txtDB805A07
                    Case 6
                        CodiceFiscale = txtDB806004
                        Sesso = cmbDB806001
                        MeseAC3 = udDB806005
                        MeseAC3_99 = udDB806006
                        Detraizone = txtDB806A07
                    Case 7
                        CodiceFiscale = txtDB807004
                        Sesso = cmbDB807001
                        MeseAC3 = udDB807005
                        MeseAC3_99 = udDB807006
                        Detraizone = txtDB807A07
                    Case 8
                        CodiceFiscale = txtDB808004
                        Sesso = cmbDB808001
                        MeseAC3 = udDB808005
                        MeseAC3_99 = udDB808006
                        Detraizone = txtDB808A07
                    Case 9
                        CodiceFiscale = txtDB809004
                        Sesso = cmbDB809001
                        MeseAC3 = udDB809005
                        MeseAC3_99 = udDB809006
                        Detraizone = txtDB809A07
                End Select

                ' A row with an empty tax code skips the format and month checks below. Only the
                ' sex consistency check still applies to it.
                If Trim(CodiceFiscale.Text) <> "" Then
                    ' The message does not name the row. The user sees which child row failed only
                    ' from where focus lands.
                    If Not CheckCodFiscale(CodiceFiscale.Text) Then
                        If MsgBox("Il campo Codice fiscale del figlio formalmente errato. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage7").Selected = True
                            CodiceFiscale.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If
                End If

                ' Tax code and sex must be both present or both absent. Either half alone prompts,
                ' each with its own message and focus.
                If Not Trim(CodiceFiscale.Text) = "" And Sesso.SelectedValue = Nothing Then
                    If MsgBox("In presenza del Codice fiscale del figlio a carico è obbligatorio indicare il sesso.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage7").Selected = True
                        Sesso.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                ' Under the same Object comparison rules, a selected value that is an empty string
                ' or zero also counts as no sex chosen here.
                If Trim(CodiceFiscale.Text) = "" And Sesso.SelectedValue <> Nothing Then
                    If MsgBox("In presenza del sesso del figlio a carico è obbligatorio indicare il codice fiscale.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabG").Selected = True
                        UiTabG.TabPages("UiTabPage7").Selected = True
                        CodiceFiscale.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                If Trim(CodiceFiscale.Text) <> "" Then
                    ' Months at charge must be between 1 and 12 for any row that has a tax code.
                    If MeseAC3.Value <= 0 Or MeseAC3.Value >= 13 Then
                        ' Both month prompts focus MeseAC3, the months field of the current row,
                        ' even when the sum test below is the one that fails.
                        If MsgBox("Il campo mesi a carico deve essere compreso tra 1 e 12. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage7").Selected = True
                            MeseAC3.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If

                    ' The total of the two month fields must also be between 1 and 12. For
                    ' example, 8 + 5 = 13 is flagged even though each value is valid alone.
                    If MeseAC3_99.Value + MeseAC3.Value <= 0 Or MeseAC3_99.Value + MeseAC3.Value >= 13 Then
                        If MsgBox("La somma dei mesi a carico e minore di 3 anni deve essere compreso tra 1 e 12. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage7").Selected = True
                            MeseAC3.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If

                    ' The deduction percentage has only an upper bound of 100. Zero and negative
                    ' values are not checked here.
                    If Detraizone.Value > 100 Then
                        If MsgBox("La percentuale di detrazione non può essere maggiore di 100. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                            Me.tabCertificazione.TabPages("tabG").Selected = True
                            UiTabG.TabPages("UiTabPage7").Selected = True
                            Detraizone.Focus()
                            ControllaDati = False
                            Exit Function
                        Else
                            DatoAnomaloDettagli = True
                        End If
                    End If

                End If

            Next

            ' The same upper bound of 100 applies to txtDB810001, outside the per-row loop.
            If txtDB810001.Value > 100 Then
                ' Only the upper bound is tested: 100 passes and 100.01 prompts.
                If MsgBox("La percentuale di detrazione non può essere maggiore di 100. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage7").Selected = True
                    txtDB810001.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Whenever section G is enabled, the raw text must be exactly 10 characters. An empty
            ' field therefore prompts every time.
            If Len(Me.txtDC001001.Text) <> 10 Then
                ' Only the length is tested, so any 10 characters pass, and a 9- or 11-character
                ' value prompts.
                If MsgBox("La matricola azienda deve essere di 10 caratteri. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabG").Selected = True
                    UiTabG.TabPages("UiTabPage8").Selected = True
                    txtDC001001.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

        End If

        ' The section H checks run only while chkQuadroH is ticked. They also run when section G
        ' is disabled.
        If chkQuadroH.Checked Then

            '--------------------------------QUADRO H -------------------------------

            If cmbAU001001.SelectedValue = Nothing Then
                ' Section H has no inner tab control, so a refusal only selects tabH before moving
                ' focus.
                If MsgBox("Il campo 1 del quadro lavoratore autonomo è obbligatorio.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    cmbAU001001.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' The year in field 2 is required when field 1 is "G", "H" or "I", or when chkAU001003
            ' is ticked.
            If Trim(txtAU001002.Text) = "" Then
                ' 2019 aggiunto Valore I
                If cmbAU001001.SelectedValue = "G" Or cmbAU001001.SelectedValue = "H" Or cmbAU001001.SelectedValue = "I" Or chkAU001003.Checked = True Then
                    ' An unselected combo compares like an empty string and matches none of the
                    ' three letters. In that case only the ticked box can make the year required.
                    If MsgBox("Il campo 2 anno del quadro lavoratore autonomo è obbligatorio.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabH").Selected = True
                        txtAU001002.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If



            ' Field 4 is required unless field 1 is "X" or "Y", or chkAU001003 is ticked. A zero
            ' value counts as missing.
            If cmbAU001001.SelectedValue <> "X" Then
                ' The three nested tests form one condition: field 1 is not "X", not "Y", and the
                ' box is unticked. An unselected combo is neither "X" nor "Y", so it takes this
                ' path too.
                If cmbAU001001.SelectedValue <> "Y" Then
                    If chkAU001003.Checked = False Then
                        ' Zero counts as missing. Field 1 set to any value other than "X" or "Y",
                        ' with the box unticked and field 4 at 0, prompts.
                        If txtAU001004.Value = 0 Then
                            If MsgBox("Il campo 4 ammontare lordo corrisposto del quadro lavoratore autonomo è obbligatorio.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                                Me.tabCertificazione.TabPages("tabH").Selected = True
                                txtAU001004.Focus()
                                ControllaDati = False
                                Exit Function
                            Else
                                DatoAnomaloDettagli = True
                            End If
                        End If
                    End If
                End If

            End If

            ' Fields 5 and 7 are amounts taken off field 4, so their sum may not exceed it. For
            ' example, 4 = 1000 allows 5 + 7 up to 1000.
            If txtAU001005.Value + txtAU001007.Value > txtAU001004.Value Then
                ' This cap runs for every value of field 1, including "X" and "Y" where field 4 is
                ' not required. With field 4 at 0, any positive field 5 or 7 prompts.
                If MsgBox("La somma dei campi 5 e 7 non può essere maggiore al valore del campo 4 nel quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    txtAU001004.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If


            ' A nonzero field 7 requires a choice in field 6.
            If txtAU001007.Value <> 0 Then
                ' Only a nonzero field 7 makes field 6 required. Field 6 set while field 7 is zero
                ' is not questioned.
                If cmbAU001006.SelectedValue = Nothing Then
                    If MsgBox("Campo 6 obbligatorio nel quadro lavoratore autonomo. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabH").Selected = True
                        txtAU001004.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If
            End If

            ' Receives the field 4 minus field 5 minus field 7 difference before the comparison
            ' below uses it.
            Dim CampoSottrazioneLordoIVA As Decimal


            ' CDec keeps the subtraction in Decimal, so no rounding tolerance applies. For
            ' example, 1000 − 200 − 100 = 700 requires field 8 to be exactly 700, and 700.01 is
            ' flagged.
            CampoSottrazioneLordoIVA = CDec(txtAU001004.Value) - CDec(txtAU001005.Value) - CDec(txtAU001007.Value)

            ' Both sides go through CDec, so the comparison is Decimal against Decimal whatever
            ' type Value returns.
            If CDec(txtAU001008.Value) <> CampoSottrazioneLordoIVA Then
                If MsgBox("Campo 8 non è uguale alla somma del campo 4 meno il campo 5 meno campo 7 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    txtAU001008.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Fields 9 and 10 are parts of field 8, so their sum may not exceed it. Field 8 is
            ' also the field focused when the check fails.
            If CDec(txtAU001009.Value) + CDec(txtAU001010.Value) > CDec(txtAU001008.Value) Then
                ' Example: field 8 = 700 allows 9 + 10 up to 700, so 400 + 300 passes and 400 +
                ' 300.01 prompts.
                If MsgBox("La somma del campo 9 più il campo 10 non può essere maggiore del campo 8 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    txtAU001008.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Fields 12, 13, 15 and 16 must be zero unless field 1 is "N".
            If cmbAU001001.SelectedValue <> "N" Then

                ' With field 1 different from "N", including no selection, each nonzero field
                ' among 12, 13, 15 and 16 prompts on its own.
                If txtAU001012.Value <> 0 Then
                    If MsgBox("Se il campo 1 assume il valore diverso da 'N' il campo 12 deve essere 0 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabH").Selected = True
                        txtAU001012.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                ' Field 13 gets the same zero rule as field 12, with its own prompt and focus.
                If txtAU001013.Value <> 0 Then
                    If MsgBox("Se il campo 1 assume il valore diverso da 'N' il campo 13 deve essere 0 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabH").Selected = True
                        txtAU001013.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                ' Field 15 follows the same rule, so a record with several of these fields filled
                ' prompts once per field.
                If txtAU001015.Value <> 0 Then
                    If MsgBox("Se il campo 1 assume il valore diverso da 'N' il campo 15 deve essere 0 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabH").Selected = True
                        txtAU001015.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

                ' Field 16 is the last of the four fields that must stay zero unless field 1 is
                ' "N".
                If txtAU001016.Value <> 0 Then
                    If MsgBox("Se il campo 1 assume il valore diverso da 'N' il campo 16 deve essere 0 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                        Me.tabCertificazione.TabPages("tabH").Selected = True
                        txtAU001016.Focus()
                        ControllaDati = False
                        Exit Function
                    Else
                        DatoAnomaloDettagli = True
                    End If
                End If

            End If


            ' Field 14 may not exceed 12 + 13. For example, 12 = 300 and 13 = 200 allow up to 500.
            If txtAU001014.Value > txtAU001012.Value + txtAU001013.Value Then
                If MsgBox("Il campo 14 non puù essere superiore alla somma del campo 12 più il campo 13 del quadro lavoratore autonomo. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    txtAU001014.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 17 may not exceed 15 + 16, on the same pattern as the cap on field 14 above.
            If txtAU001017.Value > txtAU001015.Value + txtAU001016.Value Then
                If MsgBox("Il campo 17 non puù essere superiore alla somma del campo 15 più il campo 16 del quadro lavoratore autonomo. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    txtAU001017.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

            ' Field 19 is capped by field 18.
            If txtAU001019.Value > txtAU001018.Value Then
                ' Example: field 18 = 200 allows field 19 up to 200, and 200.01 prompts.
                If MsgBox("Campo 19 non può essere superiore al campo 18 del quadro lavoratore autonomo.. Continuare?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Controllo") = MsgBoxResult.No Then
                    Me.tabCertificazione.TabPages("tabH").Selected = True
                    txtAU001008.Focus()
                    ControllaDati = False
                    Exit Function
                Else
                    DatoAnomaloDettagli = True
                End If
            End If

        End If

        '--------------------------------FINE QUADRO H -------------------------------

        Exit Function

' Any runtime error in the checks lands here, including a text field that cannot be converted for
' a numeric comparison. The cursor and Enabled state are restored first so the form stays usable
' whatever the caller had set before calling.
err_ControllaDati:


        ' Cursor.Current switches the cursor straight away, so the default arrow is back before
        ' GestioneERRORE is called.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        With Me
            Me.Enabled = True
        End With


        ' Only the returned code decides what happens next. Anything other than "N" resumes at the
        ' statement after the one that failed, so checking continues and ControllaDati keeps its
        ' current value. "N" falls through to End, which terminates the whole application.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " ControllaDati", False) <> "N" Then
            ' Resume Next needs a preceding error, so it is valid only here inside the handler.
            Resume Next
        End If
        End ' termina l'applicazione
    End Function

End Class

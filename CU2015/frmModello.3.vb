' Validates the form's data before it is used, checking the commitment date, the signature date
' and the CT section's requester details in a fixed order. A failed check shows a warning,
' switches to the tab holding the offending field, focuses it and returns False. Checks are
' skipped once one fails, so only the first problem is reported. Only the current contents of the
' controls are read; nothing on the form is changed.
Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

#Region "Code"
    ''' <summary>
    ''' Returns True only when every applicable check passes, so a caller can treat False as a
    ''' reason to keep the form open.
    ''' </summary>
    Private Function ControllaDati() As Boolean
        Dim FISCONLINE As Boolean = False
        Dim ALTRIINT As Boolean = False

        ' The result starts as valid, and each failing branch sets it to False.
        ControllaDati = True

        'data impegno trasmissione
        If Trim(lblINTCF.Text) <> "" Then
            If Me.txtDATAIMPEGNO.Text = "" Then
                MsgBox("Data dell'impegno a trasmettere obbligatoria in presenza di intermediario.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageDati").Selected = True
                Me.txtDATAIMPEGNO.Focus()
                ControllaDati = False
                Exit Function
            End If
            If Not IsDate(Me.txtDATAIMPEGNO.Text) Then
                MsgBox("Data dell'impegno a trasmettere non corretta.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageDati").Selected = True
                Me.txtDATAIMPEGNO.Focus()
                ControllaDati = False
                Exit Function
            End If
        End If

        ' The signature date is checked the same way, but only when chkFIRMA is ticked.
        If Me.chkFIRMA.Checked = True Then
            If Me.txtDATAFIRMA.Text = "" Then
                MsgBox("Data firma sostituto obbligatoria in presenza della firma.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageDati").Selected = True
                Me.txtDATAFIRMA.Focus()
                ControllaDati = False
                Exit Function
            End If
            If Not IsDate(Me.txtDATAFIRMA.Text) Then
                MsgBox("Data firma sostituto non valida.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageDati").Selected = True
                Me.txtDATAFIRMA.Focus()
                ControllaDati = False
                Exit Function
            End If
        End If

        ' FISCONLINE is set by either its checkbox or a non-blank txtCODSEDEENTRATEL.
        If Me.chkFISCONLINE.Checked = True Then FISCONLINE = True
        If Trim(Me.txtCODSEDEENTRATEL.Text) <> "" Then FISCONLINE = True

        ' ALTRIINT is set by any non-blank intermediary field or by the substitute-signature box.
        If Trim(Me.txtINTCF.Text) <> "" Then ALTRIINT = True
        If Trim(Me.txtINTCELLULARE.Text) <> "" Then ALTRIINT = True
        If Trim(Me.txtINTCODSEDEENTRATEL.Text) <> "" Then ALTRIINT = True
        If Trim(Me.txtINTEMAIL.Text) <> "" Then ALTRIINT = True
        If Me.chkFIRMASOSTITUTO.Checked = True Then ALTRIINT = True

        ' With FISCONLINE set, the requester tax code must be filled in and must equal lblCF after
        ' trimming. Any ALTRIINT data is then rejected, so the two groups cannot both be filled.
        If FISCONLINE = True Then
            If Trim(Me.txtCTCF.Text) = "" Then
                MsgBox("Codice Fiscale sostituto richiedente obbligatorio.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageCT").Selected = True
                Me.txtCTCF.Focus()
                ControllaDati = False
                Exit Function
            End If
            If Trim(Me.txtCTCF.Text) <> Trim(Me.lblCF.Text) Then
                MsgBox("Il codice fiscale del sostituto richiedente non è uguale al dichiarante.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageCT").Selected = True
                Me.txtCTCF.Focus()
                ControllaDati = False
                Exit Function
            End If
            If ALTRIINT = True Then
                MsgBox("Compilare la sezione A o la sezione B del quadro CT.", MsgBoxStyle.Exclamation, "Controllo")
                Me.tabModello.TabPages("UiTabPageCT").Selected = True
                Me.txtCTCF.Focus()
                ControllaDati = False
                Exit Function
            End If
        Else
            ' Without FISCONLINE, the same tax-code checks run only if ALTRIINT is set. If neither
            ' flag is set, the CT section is not checked at all; for example, all-blank CT fields
            ' give True.
            If ALTRIINT Then
                If Trim(Me.txtCTCF.Text) = "" Then
                    MsgBox("Codice Fiscale sostituto richiedente obbligatorio.", MsgBoxStyle.Exclamation, "Controllo")
                    Me.tabModello.TabPages("UiTabPageCT").Selected = True
                    Me.txtCTCF.Focus()
                    ' There is no Exit Function here, but this is the last check, so falling
                    ' through still returns False.
                    ControllaDati = False
                Else
                    If Trim(Me.txtCTCF.Text) <> Trim(Me.lblCF.Text) Then
                        MsgBox("Il codice fiscale del sostituto richiedente non è uguale al dichiarante.", MsgBoxStyle.Exclamation, "Controllo")
                        Me.tabModello.TabPages("UiTabPageCT").Selected = True
                        Me.txtCTCF.Focus()
                        ControllaDati = False
                    End If
                End If
            End If
        End If
    End Function
#End Region

End Class

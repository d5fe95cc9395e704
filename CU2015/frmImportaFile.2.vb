' Imports a fixed-width text file line by line, choosing what to do from each line's first
' character. An A line keeps two provider fields. A B line starts a new company block: its header
' fields are parsed, and the company is looked up in AB_AZIENDE and AB_FRONTESPIZIO. C, D, H and G
' lines each slice 75 fields of 24 characters from column 90 and pass them to the Scrivi routines.
' State carries between lines through the form-level BDato and DDato arrays, CodAnaAzienda, IDcom
' and IDcomAziendaPresente, so a B line must precede its block and a C line must precede the
' block's first D line. FondiDichiarazioni runs when a block with a known frontispiece ID closes,
' at the next B line or at end of file.
Imports System.IO

Partial Public Class frmImportaFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the whole import: it picks a file, checks it with ProvaLetturaFileTelematico, then
    ''' reads it to the end with the form disabled, and finally closes the form. A read error is
    ''' reported and leaves the form open and enabled.
    ''' </summary>
    Private Sub Importa()
        Dim Righe As String = ""
        Dim N As Long
        Dim FileOk As Boolean = False
        ' True from each B line until the first D line of that block, so the header save below
        ' happens once per company block.
        Dim PrimoGiro As Boolean = True
        ' Set by a C line to mark that its fields are waiting in Rigaz; they are written at the
        ' block's first D line.
        Dim CT As Boolean = False
        Dim i As Long
        ' Per-record-type buffers of 24-character fields; only indices 1 to 75 are filled, so
        ' UBound is 75 when they are emptied.
        Dim Rigaz(75) As String
        Dim Rigad(75) As String
        Dim Rigah(75) As String
        Dim RigaG(75) As String
        Dim RigaProgressivo As String = ""

        ' Clearing FileName first means a cancelled dialog leaves it empty, which the check below
        ' treats as nothing to import; the dialog result itself is not inspected.
        OpenFileDialog.FileName = ""
        OpenFileDialog.Title = "Importa file"
        OpenFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

        OpenFileDialog.ShowDialog()
        Righe = OpenFileDialog.FileName
        If Righe <> "" Then
            ' The file is only read when ProvaLetturaFileTelematico returns True; otherwise the
            ' method ends here.
            If ProvaLetturaFileTelematico(Righe) = True Then
                ' The label is shown and the form repainted before the loop, because the UI thread
                ' stays busy until the loop ends; disabling the form blocks clicks meanwhile.
                lblAttesa.Visible = True
                Refresh()
                Cursor = Cursors.WaitCursor
                Enabled = False

                Dim Lettura As String = ""

                Try
                    Using sr As New StreamReader(Righe)
                        Dim FileAzienda As New ADODB.Recordset
                        Dim rs As New ADODB.Recordset
                        Dim AziendaPresente(2) As String
                        Dim AziendaPres As Boolean = False


                        ' N counts B lines, but C and D lines reuse it as a column cursor, so its
                        ' value only means something inside each case.
                        N = 0
                        Dim ExitWhile As Boolean = False

                        Do
                            ' ReadLine returns Nothing at end of file, which skips the body and
                            ' ends the loop; lines of only spaces are skipped as well.
                            Lettura = sr.ReadLine()

                            If Lettura Is Nothing = False Then
                                If Trim(Lettura) <> "" Then
                                    RigaProgressivo = ""
                                    ' FileOk becomes True on any non-blank line of any type, so
                                    ' the "no records" message appears only for an empty or
                                    ' all-blank file.
                                    FileOk = True

                                    ' Mid is 1-based, so the column numbers below are record
                                    ' positions; the first character picks the record type.
                                    RigaProgressivo = Trim(Mid(Lettura, 1, 1))
                                    Select Case RigaProgressivo
                                        Case "A"
                                            'Apre il Frontespizio
                                            RATipoFornitore = Trim(Mid(Lettura, 21, 2))
                                            RACFFornitore = Trim(Mid(Lettura, 23, 16))
                                        Case "B"
                                            ' A new B line closes the previous company block,
                                            ' whose declarations are merged now if that company
                                            ' had a frontispiece ID.
                                            If IDcomAziendaPresente <> 0 Then
                                                FondiDichiarazioni()
                                            End If

                                            ' Clears header slots 2 to 30 so that a field beyond
                                            ' the end of a short line comes out empty instead of
                                            ' keeping the previous company's value.
                                            For i = 2 To 30
                                                BDato(i) = ""
                                            Next i

                                            PrimoGiro = True

                                            N = N + 1

                                            BDato(2) = Trim(Mid(Lettura, 2, 16))
                                            BDato(3) = Trim(Mid(Lettura, 18, 8))
                                            BDato(8) = Trim(Mid(Lettura, 74, 16))

                                            BDato(10) = Trim(Mid(Lettura, 91, 1))

                                            BDato(11) = Trim(Mid(Lettura, 92, 1))

                                            BDato(12) = Trim(Mid(Lettura, 93, 24))
                                            BDato(13) = Trim(Mid(Lettura, 117, 20))

                                            BDato(14) = Trim(Mid(Lettura, 137, 60))

                                            BDato(15) = Trim(Mid(Lettura, 197, 100))

                                            BDato(16) = Trim(Mid(Lettura, 297, 12))

                                            BDato(18) = Trim(Mid(Lettura, 321, 16))
                                            BDato(19) = Trim(Mid(Lettura, 337, 2))
                                            BDato(20) = Trim(Mid(Lettura, 339, 24))
                                            BDato(21) = Trim(Mid(Lettura, 363, 20))
                                            BDato(22) = Trim(Mid(Lettura, 383, 11))
                                            BDato(23) = Trim(Mid(Lettura, 394, 8))
                                            BDato(24) = Trim(Mid(Lettura, 402, 8))
                                            BDato(25) = Trim(Mid(Lettura, 410, 1))
                                            BDato(26) = Trim(Mid(Lettura, 411, 1))
                                            BDato(27) = Trim(Mid(Lettura, 412, 16))
                                            BDato(28) = Trim(Mid(Lettura, 428, 1))
                                            BDato(29) = Trim(Mid(Lettura, 429, 8))
                                            BDato(30) = Trim(Mid(Lettura, 437, 11))

                                            ' Field 28 always ends up as a digit string or "1": a
                                            ' blank value like " " trims to "" and becomes "1",
                                            ' and a non-numeric value like "X" also becomes "1".
                                            If Trim(BDato(28)) = "" Then
                                                BDato(28) = "1"
                                            End If
                                            If Not IsNumeric(BDato(28)) Then
                                                BDato(28) = "1"
                                            End If

                                            ' A numeric field 22 equal to zero, such as
                                            ' "00000000000", is blanked; the string is converted
                                            ' to a number for the comparison.
                                            If IsNumeric(BDato(22)) Then
                                                If BDato(22) = 0 Then
                                                    BDato(22) = ""
                                                End If
                                            End If

                                            ' Reset so that a company missing from AB_AZIENDE
                                            ' leaves CodAnaAzienda empty for the Scrivi calls of
                                            ' this block.
                                            CodAnaAzienda = ""

                                            ' Each apostrophe in the tax code is doubled so the
                                            ' value stays inside the SQL string literal; the same
                                            ' is done for CodAnaAzienda below.
                                            FileAzienda.Open("SELECT * FROM AB_AZIENDE WHERE CF= '" & Replace(BDato(2), "'", "''") & "'", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                                            If Not FileAzienda.EOF Then
                                                If Not IsDBNull(FileAzienda.Fields("CodiceAz").Value) Then
                                                    CodAnaAzienda = FileAzienda.Fields("CodiceAz").Value
                                                End If
                                                Dim rsx As New ADODB.Recordset
                                                Dim Tipo As String = "0"
                                                ' Tipo defaults to "0". Field 10 equal to "1" gives
                                                ' "2", and field 11 equal to "1" gives "1", winning
                                                ' when both are "1" because it is tested last.
                                                If BDato(10) = "1" Then Tipo = "2"
                                                If BDato(11) = "1" Then Tipo = "1"
                                                ' IDcomAziendaPresente is reset only on this branch.
                                                ' It then takes the ID of the frontispiece row with
                                                ' the same company and send type, or stays 0 if
                                                ' there is none.
                                                IDcomAziendaPresente = 0
                                                rsx.Open("SELECT ID FROM [AB_FRONTESPIZIO] WHERE CodiceAz='" & Replace(CodAnaAzienda, "'", "''") & "' AND TIPOINVIO='" & Tipo & "'", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                                                If Not rsx.EOF Then
                                                    If Not IsDBNull(rsx.Fields("ID").Value) Then
                                                        IDcomAziendaPresente = rsx.Fields("ID").Value
                                                    End If
                                                End If
                                                rsx.Close()
                                            Else


                                                Dim file As New ADODB.Recordset

                                                ' Reads AB_AZIENDE only to learn whether it already
                                                ' holds any company; with an empty table, the new
                                                ' company passes without the edition checks.
                                                file.Open("SELECT CF FROM AB_AZIENDE", Base, , ADODB.LockTypeEnum.adLockReadOnly, 1)
                                                If Not file.EOF Then
                                                    ' When a company is already stored, a demo edition,
                                                    ' or one that is not multi-company, ends the import
                                                    ' here: the recordsets and reader are closed, and
                                                    ' the form is re-enabled and closed without any
                                                    ' message.
                                                    If VersioneDemo() = True Then
                                                        FileAzienda.Close()
                                                        sr.Close()
                                                        file.Close()
                                                        Cursor = Cursors.Default
                                                        Enabled = True
                                                        Close()
                                                        Exit Sub
                                                    Else
                                                        If VersioneMultiaziendale() = False Then
                                                            FileAzienda.Close()
                                                            sr.Close()
                                                            file.Close()
                                                            Cursor = Cursors.Default
                                                            Enabled = True
                                                            Close()
                                                            Exit Sub
                                                        End If
                                                    End If
                                                End If
                                                file.Close()
                                            End If

                                            FileAzienda.Close()

                                        Case "C"

                                            ' Only marks the C fields as pending; they are written
                                            ' at the first D line of the block, after the header
                                            ' is saved.
                                            CT = True

                                            N = 90

                                            ' Splits columns 90 onward into 75 fields of 24
                                            ' characters each: field 1 is columns 90-113, field 2
                                            ' is 114-137 and field 75 is 1866-1889.
                                            For i = 1 To 75
                                                Rigaz(i) = Trim(Mid(Lettura, N, 24))
                                                N = N + 24
                                            Next i

                                        Case "D"
                                            Dim NN As Long = 0
                                            N = 90

                                            For i = 1 To 75
                                                Rigad(i) = Trim(Mid(Lettura, N, 24))
                                                N = N + 24
                                            Next i

                                            ' Slots 0 to 21 are cleared on every D line, so the
                                            ' concatenations below start empty for each line.
                                            For i = 0 To 21
                                                DDato(i) = ""
                                            Next i
                                            DDato(2) = Trim(Mid(Lettura, 2, 16))
                                            DDato(3) = Trim(Mid(Lettura, 18, 8))
                                            DDato(4) = Trim(Mid(Lettura, 26, 16))
                                            DDato(5) = Trim(Mid(Lettura, 42, 5))
                                            DDato(6) = Trim(Mid(Lettura, 47, 17))
                                            DDato(7) = Trim(Mid(Lettura, 64, 6))
                                            DDato(9) = Trim(Mid(Lettura, 84, 1))
                                            DDato(11) = Trim(Mid(Lettura, 89, 1))


                                            ' Each 24-character field holds an 8-character code
                                            ' followed by a 16-character value. Values with the
                                            ' same code are appended in field order with "+"
                                            ' removed, so one long value can span several fields.
                                            For NN = 1 To 75

                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001004" Then
                                                    ' Capped at 40 characters: three 16-character pieces
                                                    ' make 48 and Mid keeps the first 40. Codes 007, 008
                                                    ' and 009 are capped at 35, 12 and 100; 005, 006,
                                                    ' 010 and 011 have no cap.
                                                    DDato(12) = Mid(DDato(12) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", ""), 1, 40)
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001005" Then
                                                    DDato(13) = DDato(13) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", "")
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001006" Then
                                                    DDato(14) = DDato(14) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", "")
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001007" Then
                                                    DDato(15) = Mid(DDato(15) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", ""), 1, 35)
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001008" Then
                                                    DDato(16) = Mid(DDato(16) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", ""), 1, 12)
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001009" Then
                                                    DDato(17) = Mid(DDato(17) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", ""), 1, 100)
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001010" Then
                                                    DDato(18) = DDato(18) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", "")
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA001011" Then
                                                    DDato(19) = DDato(19) & Replace(Trim(Mid(Rigad(NN), 9, 16)), "+", "")
                                                End If


                                                ' These two codes overwrite instead of appending and
                                                ' keep any "+", so the last matching field on the
                                                ' line wins.
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA003001" Then
                                                    DDato(20) = Trim(Mid(Rigad(NN), 9, 16))
                                                End If
                                                If Trim(Mid(Rigad(NN), 1, 8)) = "DA003002" Then
                                                    DDato(21) = Trim(Mid(Rigad(NN), 9, 16))
                                                End If

                                            Next NN
                                            ' The first D line after a B line saves the header and
                                            ' any pending C fields before calling ScriviD, which
                                            ' receives IDcom; later D lines of the block skip this
                                            ' step.
                                            If PrimoGiro = True Then
                                                'salvo dati frontespizio
                                                SalvaAzienda_Frontespizio()
                                                'scrivo eventuali dati certificatore 
                                                If CT = True Then
                                                    ScriviCT(IDcom, CodAnaAzienda, Rigaz)
                                                    CT = False
                                                    ' Empties the C buffer once it has been written, so
                                                    ' no C value from this block is left in it.
                                                    For i = 1 To UBound(Rigaz)
                                                        Rigaz(i) = Nothing
                                                    Next
                                                End If
                                                PrimoGiro = False
                                            End If

                                            'scrivo i dati del modello ut
                                            ScriviD(IDcom, DDato(5), CodAnaAzienda, Rigad)
                                            ' Rigad is emptied after each D line; the next D line
                                            ' refills all 75 slots anyway.
                                            For i = 1 To UBound(Rigad)
                                                Rigad(i) = Nothing
                                            Next

                                        ' H and G lines use the same columns as a D line for DDato
                                        ' slots 3, 4 and 5 and overwrite only those slots. They
                                        ' skip the header save, passing IDcom as it stands.
                                        Case "H"
                                            Dim NN As Long, N5 As Long
                                            N5 = 90

                                            ' Same 75-by-24 split from column 90 as the C and D
                                            ' lines, using its own cursor N5.
                                            For NN = 1 To 75
                                                Rigah(NN) = Trim(Mid(Lettura, N5, 24))
                                                N5 = N5 + 24
                                            Next NN

                                            DDato(3) = Trim(Mid(Lettura, 18, 8))
                                            DDato(5) = Trim(Mid(Lettura, 42, 5))
                                            DDato(4) = Trim(Mid(Lettura, 26, 16))
                                            ScriviH(IDcom, DDato(5), DDato(3), CodAnaAzienda, DDato(4), Rigah)
                                        Case "G"
                                            Dim NN As Long, N5 As Long
                                            N5 = 90

                                            For NN = 1 To 75
                                                RigaG(NN) = Trim(Mid(Lettura, N5, 24))
                                                N5 = N5 + 24
                                            Next NN

                                            DDato(3) = Trim(Mid(Lettura, 18, 8))
                                            DDato(5) = Trim(Mid(Lettura, 42, 5))
                                            DDato(4) = Trim(Mid(Lettura, 26, 16))
                                            ScriviG(IDcom, DDato(5), DDato(3), CodAnaAzienda, DDato(4), RigaG)
                                        ' Z lines are recognised but do nothing, as is any line
                                        ' whose first character matches no case.
                                        Case "Z"

                                    End Select
                                End If
                            End If
                        Loop Until Lettura Is Nothing = True
                        ' After the last line, the final company block is closed the same way a
                        ' new B line closes the previous one.
                        sr.Close()
                        If IDcomAziendaPresente <> 0 Then
                            FondiDichiarazioni()
                        End If
                        If FileOk = True Then
                            MsgBox("Importazione file terminata.", MsgBoxStyle.Information, Text)
                        Else
                            MsgBox("Nessun record trovato nel file.", MsgBoxStyle.Exclamation, Text)
                        End If
                        Cursor = Cursors.Default
                        Enabled = True
                        ' Closing the form also disposes it through the FormClosed handler.
                        Close()
                    End Using
                Catch excpt As Exception
                    ' Any exception raised while reading or saving ends up here: the form is
                    ' re-enabled and stays open.
                    MsgBox("Errore durante la lettura del file. " & excpt.Message, MsgBoxStyle.Exclamation, "Controllo file")
                    Cursor = Cursors.Default
                    Enabled = True
                    Exit Sub
                End Try

            End If
        End If
    End Sub

    Private Sub cmdAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnnulla.Click
        Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the help page through ApriLink.
        ApriLink("http://www.softwarehouse.example/prodotti/cu/faq.aspx#15")
    End Sub

    Private Sub frmImportaFile_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form as soon as it closes, so the same instance cannot be shown again.
        Dispose()
    End Sub

End Class

' Handles the model form's commands, grid events and row bookkeeping. One command handler
' dispatches on the command key to close the form, save, delete the whole model, print, import or
' open the row editor. Row edits pass through the shared Dato array. RiempiDati copies the
' selected grid row into Dato and sets NPROG, QH and QG, then the frmCU dialog is shown.
' AggiungiRiga writes Dato back, either as a new dataset row or over the selected grid row. Each
' row's progressive number keys its H, G1 and G2 records, so adding, editing or deleting a row
' also creates or removes them.
Imports Janus
Imports System.IO
Imports Chilkat
Imports System.net
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Type
Imports System.Reflection.Assembly

Partial Public Class frmModello

    ''' <summary>
    ''' Serves the menu, the button bar and the row context menu alike. Any trapped error jumps to
    ''' gestioneErrori, which reports the command key with the form title.
    ''' </summary>
    Private Sub uiCommandManagerStandard_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarMenu.CommandClick, UiCommandBarBottoni.CommandClick, UiContextMenuRighi.CommandClick
        On Error GoTo gestioneErrori
        Select Case e.Command.Key
            Case "cmdCambiaModello"
                ' cmdCambiaModello and cmdInviaFile only set a flag and close the form, ignoring
                ' any error from Close. After that, error trapping is off for the rest of this
                ' call.
                ControllaUscita = True
                On Error Resume Next
                Me.Close()
                On Error GoTo 0
            Case "cmdInviaFile"
                InviaFile = True
                On Error Resume Next
                Me.Close()
                On Error GoTo 0
            Case "cmdSalva"
                ' Saving happens only when ControllaDati returns True. The same guard comes before
                ' both print commands.
                If ControllaDati() = True Then
                    Salva()
                End If
            Case "cmdEliminaModello"
                Dim ScelteAvvisi As MsgBoxResult

                ' With lblID at "0" there is no ID to delete by, so the user only confirms and the
                ' form closes without touching the database.
                If lblID.Text <> "0" Then

                    ScelteAvvisi = MsgBox("Confermi eliminazione modello corrente?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text)

                    ' Deletes the rows with this ID from AB_FRONTESPIZIO, CT, D, G1, G2 and H, one
                    ' statement each. CLng raises an error on a non-numeric label before any
                    ' statement runs.
                    If ScelteAvvisi = MsgBoxResult.Yes Then
                        'elimina la frontespizio
                        Base.Execute("DELETE * FROM AB_FRONTESPIZIO WHERE ID=" & CLng(lblID.Text) & "")
                        'elimina la ct
                        Base.Execute("DELETE * FROM CT WHERE ID=" & CLng(lblID.Text) & "")
                        'elimina la D
                        Base.Execute("DELETE * FROM D WHERE ID=" & CLng(lblID.Text) & "")
                        'elimina la G1
                        Base.Execute("DELETE * FROM G1 WHERE ID=" & CLng(lblID.Text) & "")
                        'elimina la G2
                        Base.Execute("DELETE * FROM G2 WHERE ID=" & CLng(lblID.Text) & "")
                        'elimina la H
                        Base.Execute("DELETE * FROM H WHERE ID=" & CLng(lblID.Text) & "")
                        ' ControllaUscita is set to False here, the opposite of cmdCambiaModello,
                        ' before the management form reopens and this form is closed and disposed.
                        ControllaUscita = False
                        frmGestioneModello.Show()
                        Me.Close()
                        Me.Dispose()
                    End If
                Else
                    ScelteAvvisi = MsgBox("Confermi eliminazione modello corrente?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text)
                    If ScelteAvvisi = MsgBoxResult.Yes Then
                        frmGestioneModello.Show()
                        ControllaUscita = False
                        On Error Resume Next
                        Me.Close()
                        Me.Dispose()
                        Err.Number = 0
                        On Error GoTo 0
                    End If
                End If
            Case "cmdStampaLista"
                Dim strNomeFile As String

                ' Prints the rptcD grid in landscape. The title is the status panel text plus " -
                ' Percipienti" and the footer is today's short date. The preview form receives the
                ' print document and this form as owner.
                strNomeFile = stbPanelLeftAna.Text & " - Percipienti"

                Me.printDocument.GridEX = Me.rptcD

                Me.printDocument.DocumentName = strNomeFile
                Me.printDocument.PageHeaderCenter = strNomeFile
                Me.printDocument.PageFooterCenter = FormatDateTime(Now(), DateFormat.ShortDate)
                Me.printDocument.DefaultPageSettings.Landscape = True

                Dim rptPrintPreview As New frmPrintPreview
                rptPrintPreview.Show(printDocument, Me, Me.Text)
            Case "cmdInserisci"
                ' A new row starts from an emptied Dato array. When lblTIPOINVIO_1_2 has any text,
                ' slot 28 is preset to "1"; AggiungiRiga stores that slot in TIPOINVIO.
                ' Rigo(False, ...) opens frmCU for insertion.
                basModulo.SvuotaDati(True)
                If lblTIPOINVIO_1_2.Text <> "" Then
                    basModulo.Dato(28) = "1"
                End If
                Dim frm As New frmCU
                frm.Rigo(False, False, False, 0)
                frm.ShowDialog()

            Case "cmdModifica"
                Dim Riga As Janus.Windows.GridEX.GridEXRow


                ' Editing needs a selected row. With errors ignored, a missing selection leaves
                ' Riga as Nothing and the handler exits. Otherwise RiempiDati loads Dato, NPROG,
                ' QH and QG, which are passed to Rigo(True, ...).
                If rptcD.RowCount <> 0 Then
                    On Error Resume Next
                    Riga = rptcD.SelectedItems(0).GetRow
                    If Riga Is Nothing Then
                        Exit Sub
                    End If

                    On Error GoTo gestioneErrori

                    RiempiDati(Me.rptcD)
                    Dim frm As New frmCU
                    frm.Rigo(True, Me.QH, Me.QG, Me.NPROG)
                    frm.ShowDialog()

                End If
            Case "cmdElimina"
                If rptcD.RowCount <> 0 Then
                    EliminaRiga(Me.rptcD)
                End If
            Case "cmdEliminaQuadro"
                Dim Scelta As Integer
                Dim Quadro As String

                Quadro = "D"
                If rptcD.RowCount <> 0 Then
                    ' Asks only when rptcD has rows. On Yes, EliminaQuadro removes every row
                    ' together with its H, G1 and G2 records.
                    Scelta = MsgBox("Verranno cancellati tutti i percipienti e le loro certificazioni. Continuare?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Eliminazione percipienti")
                    If Scelta = MsgBoxResult.Yes Then
                        EliminaQuadro(Me.rptcD)

                    End If
                End If
            Case "cmdInformazioniSu"
                Dim myForm As New frmAbout
                myForm.Show(Me)
            Case "cmdStampaModello"
                ' Printing the whole model first validates and saves, then needs a non-zero ID and
                ' a non-demo version. It goes on only if CampoDOrdinamentoStampa is non-empty
                ' after the options dialog closes.
                If ControllaDati() = True Then
                    Salva()
                    If lblID.Text <> "0" Then
                        If VersioneDemo() = False Then
                            'apre finestra con le opzioni di stampa
                            frmFitroStampa.ShowDialog()


                            If CampoDOrdinamentoStampa <> "" Then
                                Me.Enabled = False
                                Cursor.Current = Cursors.WaitCursor
                                Dim StampaIniziata As Boolean
                                Dim cStampaModello As New DllStampaModello.clsStampaModello
                                Cursor.Current = Cursors.WaitCursor
                                ' Page templates are looked up in Modelli\Pagine beside the folder
                                ' of CartellaDtb. For example, a CartellaDtb of C:\Dati\db.mdb
                                ' gives C:\Dati\Modelli\Pagine.
                                Dim CartellaPagine As String = Path.GetDirectoryName(CartellaDtb) & "\Modelli\Pagine"
                                cStampaModello = New DllStampaModello.clsStampaModello
                                Cursor.Current = Cursors.WaitCursor

                                ' Passes 0 where the single-certificate print passes a progressive
                                ' number, along with the chosen sort fields. StampaDefinitivamente
                                ' runs only when IniziaStampa returns True; otherwise "Modelli non
                                ' trovati" is shown. The form stays disabled while this runs.
                                StampaIniziata = cStampaModello.IniziaStampa(CartellaPagine, lblID.Text, ConnessioneVista, CodAnaAzienda, 0, CampoDOrdinamentoStampa, CampoOrdinamentoDaStampare, P852)
                                If StampaIniziata = True Then
                                    Me.Refresh()
                                    Cursor.Current = Cursors.WaitCursor
                                    cStampaModello.StampaDefinitivamente()
                                    Me.Refresh()
                                Else
                                    MsgBox("Modelli non trovati", MsgBoxStyle.Critical, "Controllo:")
                                End If
                                cStampaModello = Nothing
                                Cursor.Current = Cursors.Default
                                Me.Enabled = True
                            End If

                        End If
                    End If
                End If


            Case "cmdStampaSingoloModello"
                If ControllaDati() = True Then
                    Salva()
                    If lblID.Text <> "0" Then
                        If VersioneDemo() = False Then
                            ' Scans the grid for the first row whose cell 31 is true. Each pass
                            ' makes Rigo the current row and reads it back through
                            ' SelectedItems(0). If no row is marked, the user is asked to select
                            ' certificates and nothing is printed.
                            Dim RigheSelezionate As Boolean = False

                            For Rigo As Integer = 0 To rptcD.RecordCount - 1

                                rptcD.Row = Rigo

                                Dim riga As Janus.Windows.GridEX.GridEXRow
                                riga = rptcD.SelectedItems(0).GetRow
                                If riga Is Nothing Then
                                    Continue For
                                End If


                                If riga.Cells(31).Value Then
                                    RigheSelezionate = True
                                    Exit For
                                End If
                            Next

                            If RigheSelezionate Then

                                ' Each marked row becomes its own PDF in the chosen folder. The
                                ' file name is cell 1, or "PCF" followed by cell 0 when cell 1 is
                                ' empty; for example, progressive 12 gives PCF12.
                                If Me.FolderBrowserDialogCartellaSingoliFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                                    Dim SelectedFolder As String

                                    Dim NomeFileDaArchiviare As String

                                    SelectedFolder = Me.FolderBrowserDialogCartellaSingoliFile.SelectedPath

                                    For RigoNext As Integer = 0 To rptcD.RecordCount - 1

                                        rptcD.Row = RigoNext

                                        Dim riga As Janus.Windows.GridEX.GridEXRow
                                        riga = rptcD.SelectedItems(0).GetRow
                                        If riga Is Nothing Then
                                            Continue For
                                        End If

                                        If riga.Cells(31).Value Then
                                            NomeFileDaArchiviare = riga.Cells(1).Value    'Nome che deve avere il file pdf prodotto
                                            If NomeFileDaArchiviare = "" Then
                                                NomeFileDaArchiviare = "PCF" & CStr(riga.Cells(0).Value)    'Nome che deve avere il file pdf prodotto
                                            End If


                                            Me.Enabled = False
                                            Cursor.Current = Cursors.WaitCursor
                                            Dim cStampaModello As New DllStampaModello.clsStampaModello
                                            Cursor.Current = Cursors.WaitCursor
                                            Dim CartellaPagine As String = Path.GetDirectoryName(CartellaDtb) & "\Modelli\Pagine"
                                            cStampaModello = New DllStampaModello.clsStampaModello
                                            Cursor.Current = Cursors.WaitCursor
                                            ' IniziaStampa gets the row's progressive number with
                                            ' "CF" as the sort field. The completion message
                                            ' appears once after all rows, whether or not each row
                                            ' printed.
                                            If cStampaModello.IniziaStampa(CartellaPagine, lblID.Text, ConnessioneVista, CodAnaAzienda, riga.Cells(0).Value, "CF", "", True) Then

                                                Me.Refresh()
                                                Cursor.Current = Cursors.WaitCursor

                                                cStampaModello.StampaDefinitivamente(NomeFileDaArchiviare, SelectedFolder, True)
                                                Me.Refresh()
                                            Else
                                                MsgBox("Modelli non trovati", MsgBoxStyle.Critical, "Controllo:")
                                            End If
                                            cStampaModello = Nothing
                                            Cursor.Current = Cursors.Default
                                            Me.Enabled = True
                                        End If
                                    Next
                                    MsgBox("Creazione file PDF teminata.", MsgBoxStyle.Information, "Stampa singola certificazione")
                                End If
                            Else
                                MsgBox("Selezionare le certificazioni da stampare singolarmente.", MsgBoxStyle.Exclamation, "Stampa singola certificazione")
                            End If

                        End If
                    End If
                End If


            Case "cmdRichiamaD"
                frmRicercaCU.ShowDialog()
            Case "cmdImportDaAbaco"
                ImportQuadroH_Da_Abaco()
            Case "cmdImportCSV"
                Dim frmImportaDaFileCSV As New frmImportaCSV
                frmImportaDaFileCSV.ShowDialog()

        End Select
        Exit Sub
gestioneErrori:
        ' Any answer but "N" from GestioneERRORE resumes at the statement after the failing one.
        ' "N" ends the whole program with End.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - uiCommandManagerStandard_CommandClick " & e.Command.Key, False) <> "N" Then
            Resume Next
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' Does what cmdModifica does, loading the selected row into Dato and opening frmCU for
    ''' editing, but without its selection check or error handler.
    ''' </summary>
    Private Sub rptcLista_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles rptcD.RowDoubleClick
        Dim LaGriglia As Janus.Windows.GridEX.GridEX
        LaGriglia = CType(sender, Janus.Windows.GridEX.GridEX)

        If LaGriglia.RowCount <> 0 Then
            RiempiDati(LaGriglia)
            Dim frm As New frmCU
            frm.Rigo(True, Me.QH, Me.QG, Me.NPROG)
            frm.ShowDialog()

        End If

    End Sub
    ''' <summary>
    ''' Writes the Dato array back after the editor closes. Inserting (aModifica False) takes a free
    ''' progressive number, adds a row to the D table of dsD filled from Dato(1) to Dato(30), and
    ''' creates detail records. Editing overwrites the selected grid row cell by cell. DaImport True
    ''' skips the filter and anomaly refresh at the end.
    ''' </summary>
    Public Sub AggiungiRiga(ByVal aModifica As Boolean, ByVal aModuloH As Long, ByVal aModuloG As Long, ByVal DaImport As Boolean)
        On Error GoTo gestioneErrori

        Dim Progressivo As Long = 0

        If aModifica = False Then
            Progressivo = ProgressivoLibero()
            Dim R As DataRow

            ' The row is added to the table before BeginEdit, so it is already in the table while
            ' its fields are set.
            R = dsD.Tables("D").NewRow
            dsD.Tables("D").Rows.Add(R)


            R.BeginEdit()
            'popola il dataset
            R.Item("PROGRESSIVO") = Progressivo
            R.Item("CF") = Dato(1)
            R.Item("COGNOME") = Dato(2)
            R.Item("NOME") = Dato(3)
            R.Item("SESSO") = Dato(4)
            R.Item("DATANASCITA") = Dato(5)
            R.Item("COMUNENASCITA") = Dato(6)
            R.Item("PRNASCITA") = Dato(7)
            R.Item("CATECORIEPARTICOLARI") = Dato(8)
            R.Item("EVENTIECCEZ") = Dato(9)
            R.Item("CASIDIESCLUSIONE") = Dato(10)
            R.Item("COMUNE2014") = Dato(11)
            R.Item("PR2014") = Dato(12)
            R.Item("CODICECOMUNE2014") = Dato(13)
            R.Item("COMUNE2015") = Dato(14)
            R.Item("PR2015") = Dato(15)
            R.Item("CODICECOMUNE2015") = Dato(16)
            R.Item("RCF") = Dato(17)
            R.Item("ECF") = Dato(18)
            R.Item("ELOCALITA") = Dato(19)
            R.Item("EINDIRIZZO") = Dato(20)
            R.Item("ECODICESTATO") = Dato(21)
            R.Item("QUADROG") = Dato(22)
            R.Item("QUADROH") = Dato(23)
            R.Item("DatoAnomalo") = Dato(24)
            R.Item("ORDINEINTERNO") = Dato(25)
            R.Item("NMODULIG") = Dato(26)
            R.Item("NMODULIH") = Dato(27)
            R.Item("TIPOINVIO") = Dato(28)
            R.Item("PROTOCOLLO_SOST_ANN") = Dato(29)
            R.Item("PROTOCOLLO") = Dato(30)
            R.EndEdit()

            ' Dato(23) and Dato(22) are stored as QUADROH and QUADROG. A true Dato(23) creates an
            ' H record for module aModuloH. A true Dato(22) creates both a G1 and a G2 record for
            ' module aModuloG.
            If Dato(23) Then
                CreaRecordH(Progressivo, aModuloH)
            End If

            If Dato(22) Then
                CreaRecordG1(Progressivo, aModuloG)
                CreaRecordG2(Progressivo, aModuloG)
            End If

            rptcD.Refetch()

        Else 'EDIT
            If rptcD.RecordCount > 0 Then
                Dim r As Janus.Windows.GridEX.GridEXRow

                r = rptcD.SelectedItems(0).GetRow

                ' Keeps the existing progressive number from cell 0 and copies Dato(Colonna) into
                ' each later column. Grid column order must therefore match the Dato slots, the
                ' same mapping RiempiDati reads.
                Progressivo = CLng(r.Cells(0).Text)
                r.BeginEdit()
                r.Cells(0).Value = CStr(Progressivo)

                For Colonna As Integer = 1 To Me.rptcD.RootTable.Columns.Count - 1
                    r.Cells(Colonna).Value = Dato(Colonna)
                Next

                r.EndEdit()
                rptcD.Refetch()

                ' Deletes the detail records for the current module numbers only, then recreates
                ' them according to the flags. Clearing a flag therefore leaves no record of that
                ' kind for that module.
                EliminaRecordH(Progressivo, aModuloH)
                EliminaRecordG1(Progressivo, aModuloG)
                EliminaRecordG2(Progressivo, aModuloG)


                If Dato(23) Then
                    CreaRecordH(Progressivo, aModuloH)
                End If

                If Dato(22) Then
                    CreaRecordG1(Progressivo, aModuloG)
                    CreaRecordG2(Progressivo, aModuloG)
                End If


            End If

        End If


        ' After a single insert or edit, the filter is reapplied and the anomaly label is
        ' refreshed.
        If DaImport = False Then
            AttivaFiltro()
            AccendiLBLAnomalie()
        End If


        Exit Sub

gestioneErrori:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - AggiungiRiga", False) <> "N" Then
            Resume Next
        Else
            End
        End If

    End Sub
    ''' <summary>
    ''' Loads the selected row of Griglia into Dato, one slot per column from 1 on, turning DBNull
    ''' into empty strings. Cell 0 goes to NPROG (0 if null), and Dato(23) and Dato(22) go to QH and
    ''' QG for frmCU.Rigo.
    ''' </summary>
    Private Sub RiempiDati(ByVal Griglia As Janus.Windows.GridEX.GridEX)
        On Error GoTo gestioneErrori
        Dim NPRG As Long = 0
        '**inizio carca record scelto in edit
        SvuotaDati(True)

        Dim r As Janus.Windows.GridEX.GridEXRow
        r = Griglia.SelectedItems(0).GetRow


        If Not IsDBNull(r.Cells(0).Value) Then
            NPRG = CLng(r.Cells(0).Value)
        Else
            NPRG = 0
        End If


        For I As Integer = 1 To Griglia.RootTable.Columns.Count - 1

            If Not IsDBNull(r.Cells(I).Value) Then
                Dato(I) = r.Cells(I).Value
            Else
                Dato(I) = ""
            End If

        Next

        NPROG = NPRG
        QH = Dato(23)
        QG = Dato(22)


        Exit Sub

gestioneErrori:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - RiempiDati", False) <> "N" Then
            Resume Next
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' Deletes the grid's rows one at a time, always taking row 0, until RowCount is 0. For each
    ''' row it removes H records for modules 1 up to cell 27, and G1 and G2 records for modules 1 up
    ''' to cell 26, using 1 when a cell is null. For example, cell 27 at 3 runs EliminaRecordH for
    ''' modules 1, 2 and 3.
    ''' </summary>
    Private Sub EliminaQuadro(ByVal Griglia As Janus.Windows.GridEX.GridEX)
        On Error GoTo gestioneErrori
        Dim NPRG As Long = 0
        Dim G1 As Long = 0
        Dim H As Long = 0

        Cursor.Current = Cursors.WaitCursor
        Me.Enabled = False

        If Griglia.RowCount > 0 Then
            Do While Griglia.RowCount > 0
                Griglia.Row = 0

                Dim r As Janus.Windows.GridEX.GridEXRow
                r = Griglia.SelectedItems(0).GetRow

                If Not IsDBNull(r.Cells(0).Value) Then
                    NPRG = CLng(r.Cells(0).Value)
                Else
                    NPRG = 0
                End If

                If Not IsDBNull(r.Cells(26).Value) Then
                    G1 = CLng(r.Cells(26).Value)
                Else
                    G1 = 1
                End If

                If Not IsDBNull(r.Cells(27).Value) Then
                    H = CLng(r.Cells(27).Value)
                Else
                    H = 1
                End If

                ' The grid row is deleted before its detail records; its key and module counts
                ' were already read into locals.
                r.Delete()


                For ModH As Long = 1 To H
                    EliminaRecordH(NPRG, ModH)
                Next

                For ModG As Long = 1 To G1
                    EliminaRecordG1(NPRG, ModG)
                    EliminaRecordG2(NPRG, ModG)
                Next

                ' Refetch makes RowCount reflect the deletion so the loop can reach zero.
                Griglia.Refetch()
            Loop
        End If

        Cursor.Current = Cursors.Default
        Me.Enabled = True

        Exit Sub

gestioneErrori:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - EliminaQuadro", False) <> "N" Then
            Resume Next
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' Applies the same per-row deletion as EliminaQuadro to the selected row only, then reapplies
    ''' the filter and refreshes the anomaly label.
    ''' </summary>
    Private Sub EliminaRiga(ByVal Griglia As Janus.Windows.GridEX.GridEX)
        On Error GoTo gestioneErrori

        Dim NPRG As Long = 0
        Dim G1 As Long = 0
        Dim H As Long = 0


        Dim r As Janus.Windows.GridEX.GridEXRow
        r = Griglia.SelectedItems(0).GetRow

        If Not IsDBNull(r.Cells(0).Value) Then
            NPRG = CLng(r.Cells(0).Value)
        Else
            NPRG = 0
        End If

        If Not IsDBNull(r.Cells(26).Value) Then
            G1 = CLng(r.Cells(26).Value)
        Else
            G1 = 1
        End If

        If Not IsDBNull(r.Cells(27).Value) Then
            H = CLng(r.Cells(27).Value)
        Else
            H = 1
        End If

        r.Delete()


        For ModH As Long = 1 To H
            EliminaRecordH(NPRG, ModH)
        Next

        For ModG As Long = 1 To G1
            EliminaRecordG1(NPRG, ModG)
            EliminaRecordG2(NPRG, ModG)
        Next

        Griglia.Refetch()

        AttivaFiltro()
        AccendiLBLAnomalie()

        Exit Sub

gestioneErrori:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - EliminaRiga", False) <> "N" Then
            Resume Next
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' Tab index 2 calls AbilitaControlli(2, 1); every other tab calls AbilitaControlli(1, 2).
    ''' </summary>
    Private Sub tabModello_SelectedTabChanged(sender As System.Object, e As Janus.Windows.UI.Tab.TabEventArgs) Handles tabModello.SelectedTabChanged
        If Me.tabModello.SelectedIndex = 2 Then
            AbilitaControlli(2, 1)
        Else
            AbilitaControlli(1, 2)
        End If

    End Sub
End Class

Imports System.IO
Imports CU2015
Imports Janus.Windows.GridEX

' L'avvio del programma, le aziende (frmInputAzienda), i modelli (frmGestioneModello), le finestre
' aperte dal menu di frmModello e le risorse di ogni finestra.
Public Class AvvioTests

    ' L'avvio crea il database mancante, vi scrive la versione (Conversioni) e mostra le aziende;
    ' chiusa quella finestra il programma finisce.
    <Fact>
    Public Sub AvvioCreaIlDatabaseEMostraLeAziende()
        ' The file name carries a new GUID in dash-less hex form, so the run always starts with no
        ' database at that path.
        Dim Database As String = Path.Combine(Path.GetTempPath(), "CU2015-avvio-" & Guid.NewGuid().ToString("N") & ".mdb")
        ' The old setting is kept for the Finally block. An empty result means the key was not
        ' set, so the key is then deleted rather than rewritten.
        Dim Prima As String = GetSetting("CU2015", "Costanti", "CartellaDtb", "")
        Dim Mostrata As Boolean = False
        ' Run blocks in the message loop until the program ends. This WinForms timer ticks inside
        ' that loop every 200 ms, and it is the only code that acts while Run is running. Closing
        ' the companies form is what lets Run return.
        Dim Chiudi As New Timer With {.Interval = 200}
        AddHandler Chiudi.Tick, Sub()
                                    Dim F = Application.OpenForms.OfType(Of frmInputAzienda).FirstOrDefault()
                                    If F IsNot Nothing AndAlso F.Visible Then
                                        Mostrata = True
                                        F.Close()
                                    End If
                                End Sub
        ' The shared connection is closed before the setting is pointed at the new file. The query
        ' at the end goes through Base again, so it reads whatever connection the run left there.
        basModulo.Base.Close()
        SaveSetting("CU2015", "Costanti", "CartellaDtb", Database)
        Try
            Chiudi.Start()
            ' The application object is built and run directly, with an empty argument array.
            Dim Programma As New Global.CU2015.My.MyApplication
            Programma.Run(New String() {})
        Finally
            Chiudi.Dispose()
            ' The user's setting is restored even when Run throws, so the test leaves the registry
            ' as it found it.
            If Prima = "" Then DeleteSetting("CU2015", "Costanti", "CartellaDtb") Else SaveSetting("CU2015", "Costanti", "CartellaDtb", Prima)
        End Try
        Assert.True(Mostrata)
        Assert.True(File.Exists(Database))
        Dim Rs As New ADODB.Recordset
        ' A forward-only, read-only cursor is enough, because only the presence of a first row is
        ' checked.
        Rs.Open("SELECT * FROM _RELEASE", basModulo.Base, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Assert.False(Rs.EOF)
        Rs.Close()
    End Sub

    ' Un'azienda nuova si salva e si sceglie; un modello nuovo con un percipiente si salva alla
    ' chiusura di frmModello, torna nell'elenco di frmGestioneModello e si riapre con il percipiente.
    <Fact>
    Public Sub AziendaEModelloSalvatiERiaperti()
        DatabaseDiProva.NuovoDatabase()
        ' The code is emptied first, so the later assertion proves that cmdModelli fills it from
        ' cell 0 of the first grid row.
        basModulo.CodAnaAzienda = ""
        ' The My.Forms default instance is used. The final check that Aziende is visible again
        ' after cmdCambiaAzienda relies on it being the instance that form brings back.
        Dim Aziende As frmInputAzienda = Global.CU2015.My.MyProject.Forms.frmInputAzienda
        Try
            Aziende.Show()
            Testo(Aziende, "txtCF").Text = "01234567890"
            Testo(Aziende, "txtRS").Text = "ALFA SRL"
            Clic(Aziende, "cmdSalva")
            Dim ListaAziende = CType(Aziende.Controls.Find("rptcListaAziende", True)(0), GridEX)
            Assert.Equal(1, ListaAziende.RowCount)
            ' In the company grid, cell 2 holds the company name and cell 0 the code that
            ' cmdModelli copies.
            Assert.Equal("ALFA SRL", ListaAziende.GetDataRows()(0).Cells(2).Value)

            Clic(Aziende, "cmdModelli")
            Assert.False(Aziende.Visible)
            Assert.Equal(ListaAziende.GetDataRows()(0).Cells(0).Value, basModulo.CodAnaAzienda)
            Dim Modelli = Application.OpenForms.OfType(Of frmGestioneModello).Single()
            Assert.Contains("ALFA SRL", Modelli.Controls.Find("lblAzienda", True)(0).Text)
            Clic(Modelli, "cmdNuovoOrdinario")
            Dim Modello = Application.OpenForms.OfType(Of frmModello).Single()
            Assert.False(Modelli.Visible)

            ' Il percipiente come lo aggiunge frmCU
            basModulo.SvuotaDati(True)
            ' Slots 1 to 30 are all set to an empty string first. After that, only slots 1–3 and
            ' 22–28 get values before AggiungiRiga.
            For I As Integer = 1 To 30
                basModulo.Dato(I) = ""
            Next
            basModulo.Dato(1) = "RSSMRA70A01H501U"
            basModulo.Dato(2) = "ROSSI"
            basModulo.Dato(3) = "MARIO"
            basModulo.Dato(22) = False
            basModulo.Dato(23) = False
            basModulo.Dato(24) = False
            basModulo.Dato(26) = 0
            basModulo.Dato(27) = 0
            basModulo.Dato(28) = "0"
            Modello.AggiungiRiga(False, 0, 0, False)
            ' Il modello nasce firmato: la data della firma è obbligatoria
            Testo(Modello, "txtDATAFIRMA").Text = "16/02/2015"
            ' Close raises a question that Rispondi answers with Yes. The later count of one row
            ' in the model list shows that this answer saved the model.
            Rispondi(MsgBoxResult.Yes, Sub() Modello.Close())

            Assert.True(Modelli.Visible)
            Dim ListaModelli = CType(Modelli.Controls.Find("rptcListaModelli", True)(0), GridEX)
            Assert.Equal(1, ListaModelli.RowCount)
            ' Cell 1 of the new row reads "Invio ordinario", the kind created by
            ' cmdNuovoOrdinario.
            Assert.Equal("Invio ordinario", ListaModelli.GetDataRows()(0).Cells(1).Value)
            Clic(Modelli, "cmdApri")
            Dim Riaperto = Application.OpenForms.OfType(Of frmModello).Single()
            ' Cell 2 of the reopened grid must hold the surname that was put in Dato(2).
            Dim Percipienti = CType(Riaperto.Controls.Find("rptcD", True)(0), GridEX)
            Assert.Equal(1, Percipienti.RowCount)
            Assert.Equal("ROSSI", Percipienti.GetDataRows()(0).Cells(2).Value)

            ' Chiuso senza salvare si torna ai modelli, e da lì alle aziende
            Rispondi(MsgBoxResult.No, Sub() Riaperto.Close())
            Clic(Application.OpenForms.OfType(Of frmGestioneModello).Single(), "cmdCambiaAzienda")
            Assert.True(Aziende.Visible)
        Finally
            ' The open forms are copied with ToList first. Disposing a form removes it from
            ' OpenForms, and changing that collection while looping over it would throw.
            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                F.Dispose()
            Next
        End Try
    End Sub

    ' Con un'azienda già presente "Nuova" chiede la licenza multiaziendale: senza, si apre
    ' frmLicenza con il suo messaggio e l'azienda mostrata resta quella.
    <Fact>
    Public Sub SecondaAziendaSenzaLicenzaMultiaziendale()
        DatabaseDiProva.NuovoDatabase()
        basModulo.CodAnaAzienda = ""
        ' One company is stored directly, so that "Nuova" meets an existing company.
        basModulo.SalvaAB_AZIENDE("01234567890", False, "", "", "ALFA SRL", "", "", "", "", "", "", "", "", "", "", "", "", "", "", False, "")
        Dim Aziende As New frmInputAzienda
        Try
            Aziende.Show()
            Clic(Aziende, "cmdNuova")
            Dim Licenza = Application.OpenForms.OfType(Of frmLicenza).Single()
            Assert.Contains("impossibile creare una nuova azienda", Licenza.Controls.Find("txtMessaggio", True)(0).Text)
            ' The fields still show the stored company, and a company code is still set.
            Assert.Equal("ALFA SRL", Testo(Aziende, "txtRS").Text)
            Assert.NotEqual("", basModulo.CodAnaAzienda)
        Finally
            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                F.Dispose()
            Next
        End Try
    End Sub

    ' Le opzioni di stampa: la conferma imposta ordinamento, valore e pagine 8 e 9; una seconda
    ' apertura annullata lascia vuoto l'ordinamento (niente stampa).
    <Fact>
    Public Sub OpzioniDiStampaConfermateEAnnullate()
        Dim Opzioni As New frmFitroStampa
        Try
            ' Scelta runs from Modale's timer while the dialog is modal. Index 1 of the sort combo
            ' is what the assertion reads back as "CF", and chkP852 gives P852 = True.
            Dim Scelta = Sub()
                             CType(Opzioni.Controls.Find("cmbOrdinamento", True)(0), ComboBox).SelectedIndex = 1
                             Testo(Opzioni, "txtValore").Text = "RSSMRA70A01H501U"
                             CType(Opzioni.Controls.Find("chkP852", True)(0), CheckBox).Checked = True
                             Clic(Opzioni, "cmdOk")
                         End Sub
            Modale(Scelta, Sub() Opzioni.ShowDialog())
            Assert.Equal("CF", basModulo.CampoDOrdinamentoStampa)
            Assert.Equal("RSSMRA70A01H501U", basModulo.CampoOrdinamentoDaStampare)
            Assert.True(basModulo.P852)
            ' The same instance can be shown again because a modal form closed through
            ' DialogResult is hidden, not disposed.
            Modale(Sub() Clic(Opzioni, "cmdAnnulla"), Sub() Opzioni.ShowDialog())
            Assert.Equal("", basModulo.CampoDOrdinamentoStampa)
        Finally
            Opzioni.Dispose()
        End Try
    End Sub

    ' Dal menu di frmModello: Informazioni su (nome e versione); la stampa della lista è in StampaTests.
    <Fact>
    Public Sub InformazioniDalMenuDelModello()
        DatabaseDiProva.NuovoDatabase()
        Dim Modello As New frmModello
        Try
            ' Model 0 is prepared the same way the all-windows test does it, before Show.
            Modello.CreaColonne("0")
            Modello.RichiamaModelloEsistente(0)
            Modello.Show()
            ' Comando finds the menu item by its command Key and clicks it. It throws if no menu
            ' holds that Key.
            Comando(Modello, "cmdInformazioniSu")
            Dim Informazioni = Application.OpenForms.OfType(Of frmAbout).Single()
            ' The label must contain the program assembly's full version string.
            Assert.Contains(GetType(frmAbout).Assembly.GetName().Version.ToString(), Informazioni.Controls.Find("lblVersione", True)(0).Text)
        Finally
            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                F.Dispose()
            Next
        End Try
    End Sub

    ' Ogni finestra si crea senza errori (risorse comprese) e senza messaggi; le griglie hanno le
    ' colonne che il codice legge. frmCU legge i dataset del modello aperto, come nel programma.
    <Fact>
    Public Sub OgniFinestraSiCreaConLeSueRisorse()
        ' The map goes from "FormType.gridName" to the grid's column count.
        Dim Colonne As New Dictionary(Of String, Integer)
        Dim Messaggi As Integer = 0
        ' Any modal form counts as one message and is closed with Yes, so a form that shows a box
        ' does not hang the test. The count must stay at 0.
        Dim Chiudi As New Timer With {.Interval = 100}
        AddHandler Chiudi.Tick, Sub()
                                    For Each F As Form In Application.OpenForms
                                        If F.Modal Then Messaggi += 1 : F.DialogResult = DialogResult.Yes : Exit For
                                    Next
                                End Sub
        DatabaseDiProva.NuovoDatabase()
        Dim Modello As frmModello = Global.CU2015.My.MyProject.Forms.frmModello
        Try
            Chiudi.Start()
            Modello.CreaColonne("0")
            Modello.RichiamaModelloEsistente(0)
            For Each Tipo In {GetType(frmCU), GetType(frmModello), GetType(frmRicercaCU), GetType(frmImportaCSV), GetType(frmImportaFile),
                              GetType(frmInvioTelematico), GetType(frmImportAziendaAbaco), GetType(frmLicenza), GetType(frmInputAzienda),
                              GetType(frmGestioneModello), GetType(frmAbout), GetType(frmFitroStampa), GetType(frmPrintPreview)}
                ' Each form is created but never shown, and Using disposes it as soon as its grids
                ' have been read.
                Using F = CType(Activator.CreateInstance(Tipo), Form)
                    For Each Nome In {"rptcD", "rptcListaModelli", "rptcListaAziende"}
                        Dim Griglia = F.Controls.Find(Nome, True)
                        ' Only grids that exist are recorded. A form that loses one of the four
                        ' asserted grids makes the lookup below throw KeyNotFoundException instead
                        ' of failing an Equal.
                        If Griglia.Length > 0 Then Colonne(Tipo.Name & "." & Nome) = CType(Griglia(0), GridEX).RootTable.Columns.Count
                    Next
                End Using
                ' Pending messages, timer ticks included, are handled between one form and the
                ' next.
                Application.DoEvents()
            Next
        Finally
            Chiudi.Dispose()
            Modello.Dispose()
        End Try
        Assert.Equal(0, Messaggi)
        Assert.Equal(32, Colonne("frmModello.rptcD"))
        Assert.Equal(33, Colonne("frmRicercaCU.rptcD"))
        Assert.Equal(8, Colonne("frmInvioTelematico.rptcListaModelli"))
        Assert.Equal(4, Colonne("frmImportAziendaAbaco.rptcListaAziende"))
    End Sub

    Private Shared Function Testo(ByVal F As Form, ByVal Nome As String) As Control
        ' Searches child controls at any depth and returns the first match. It throws
        ' IndexOutOfRangeException when no control has that name.
        Return F.Controls.Find(Nome, True)(0)
    End Function

    Private Shared Sub Clic(ByVal F As Form, ByVal Nome As String)
        ' Button.PerformClick raises Click only when the button can be selected, so a hidden or
        ' disabled button silently ignores it.
        CType(F.Controls.Find(Nome, True)(0), Button).PerformClick()
    End Sub

    ' Fa clic sul comando Key di una barra di frmModello (menu e sottomenu compresi).
    Friend Shared Sub Comando(ByVal F As Form, ByVal Key As String)
        ' The delegate is declared before it is assigned, so the lambda can call itself for nested
        ' drop-down items.
        Dim Cerca As Func(Of ToolStripItemCollection, ToolStripItem) = Nothing
        Cerca = Function(Voci)
                    For Each V As ToolStripItem In Voci
                        ' A bar item is matched through the UICommand kept in its Tag, compared by
                        ' Key.
                        Dim C = TryCast(V.Tag, Janus.Windows.UI.CommandBars.UICommand)
                        If C IsNot Nothing AndAlso C.Key = Key Then Return V
                        If TypeOf V Is ToolStripDropDownItem Then
                            Dim Trovata = Cerca(CType(V, ToolStripDropDownItem).DropDownItems)
                            If Trovata IsNot Nothing Then Return Trovata
                        End If
                    Next
                    Return Nothing
                End Function
        ' Every ToolStrip named UiCommandBarMenu is searched in turn. The first match is clicked
        ' and the search ends.
        For Each Barra In F.Controls.Find("UiCommandBarMenu", True).OfType(Of ToolStrip)()
            Dim Voce = Cerca(Barra.Items)
            If Voce IsNot Nothing Then
                Voce.PerformClick()
                Return
            End If
        Next
        Throw New InvalidOperationException("Comando non trovato: " & Key)
    End Sub

    ' Esegue Azione mentre un timer risponde con Risposta al messaggio modale che essa apre.
    Private Shared Sub Rispondi(ByVal Risposta As MsgBoxResult, ByVal Azione As Action)
        Modale(Sub()
                   For Each F As Form In Application.OpenForms
                       ' The cast keeps the number: Yes is 6 and No is 7 in both MsgBoxResult and
                       ' DialogResult. Setting DialogResult closes the first modal form found.
                       If F.Modal Then F.DialogResult = CType(Risposta, DialogResult) : Exit For
                   Next
               End Sub, Azione)
    End Sub

    ' Esegue Azione mentre un timer fa Risposta, una volta, appena c'è una finestra modale.
    Private Shared Sub Modale(ByVal Risposta As Action, ByVal Azione As Action)
        ' Fatto makes the answer happen at most once. Azione blocks in the modal loop, and the
        ' timer ticks inside that loop.
        Dim Fatto As Boolean = False
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               ' Ticks before any modal form exists do nothing, so the answer
                               ' waits for the box that Azione opens.
                               If Fatto OrElse Not Application.OpenForms.Cast(Of Form)().Any(Function(F) F.Modal) Then Return
                               Fatto = True
                               Risposta()
                           End Sub
        Try
            T.Start()
            Azione()
        Finally
            ' The timer is disposed even when Azione throws, so it cannot fire during later tests.
            T.Dispose()
        End Try
        ' The assertion fails when Azione returned without ever showing a modal form.
        Assert.True(Fatto)
    End Sub

End Class

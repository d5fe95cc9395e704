Imports System.IO
Imports CU2015

' Database: creazione all'avvio, salvataggio e rilettura di un modello attraverso frmModello,
' importazione delle aziende dal database della contabilità (stand-in stubs/Abaco/Abaco.sql).
Public Class DatabaseTests

    ' Un database nuovo nasce dallo schema e Conversioni vi scrive la release del programma
    <Fact>
    Public Sub NuovoDatabaseCreatoEReleaseScritta()
        Dim File As String = NuovoDatabase()
        Assert.True(System.IO.File.Exists(File))
        Assert.Contains(File, basModulo.ConnessioneVista)
        Dim Rs As New ADODB.Recordset
        ' Cursor type 1 and lock type 1 give a keyset, read-only recordset, so RecordCount holds
        ' the real row count instead of the -1 a forward-only cursor returns.
        Rs.Open("SELECT * FROM _RELEASE", basModulo.Base, 1, 1)
        Assert.Equal(1, Rs.RecordCount)
        ' Conversioni writes the assembly's Major and Minor into _RELEASE, so the table must match
        ' the running program's version.
        Assert.Equal(My.Application.Info.Version.Major, CInt(Rs.Fields("Major").Value))
        Assert.Equal(My.Application.Info.Version.Minor, CInt(Rs.Fields("Minor").Value))
        Rs.Close()
    End Sub

    ' Azienda, modello con un percipiente e le sue sezioni G e H: Salva (comando cmdSalva) e
    ' RichiamaModelloEsistente in un nuovo frmModello li rileggono uguali
    <Fact>
    Public Sub ModelloSalvatoERiletto()
        NuovoDatabase()
        Dim Messaggi As New List(Of String)
        Using Risposta As Timer = RispondiAiMessaggi(Messaggi)
            basModulo.CodAnaAzienda = ""
            SalvaAB_AZIENDE("RSSMRA80A01H501U", True, "ROSSI", "MARIO", "", "ROMA", "RM", "00184", "VIA ROMA 1", "", "", "", "", "", "", "", "", "", "", False, "")
            Dim M As New frmModello
            ' Same order as when the program opens a model: CreaColonne first, then
            ' RichiamaModelloEsistente, where ID 0 gives a new, unsaved model.
            M.CreaColonne("0")
            M.RichiamaModelloEsistente(0)
            M.Show()
            ' Come frmCU con la scheda vuota: ogni campo G e H nel tipo della sua colonna
            For Each Campo As Reflection.FieldInfo In GetType(basModulo).GetFields()
                For Each T As DataTable In {M.dsG1.Tables("G1"), M.dsG2.Tables("G2"), M.dsH.Tables("H")}
                    If T.Columns.Contains(Campo.Name) Then Campo.SetValue(Nothing, If(T.Columns(Campo.Name).DataType Is GetType(String), "", If(T.Columns(Campo.Name).DataType Is GetType(Boolean), CObj(False), CObj(0D))))
                Next
            Next
            ' Element 0 is Nothing so the data start at Dato(1), the positions Percipiente in
            ' ModelloTests also fills; Dato needs at least 32 slots or Array.Copy throws.
            Dim Valori As Object() = {Nothing, "BNCLRA85M41F205X", "BIANCHI", "LAURA", "F", "01/08/1985", "MILANO", "MI", "", "", "", "", "", "", "", "", "", "", "", "", "", "", True, True, False, "", 1, 1, "0", "0", "000000", Nothing}
            Array.Copy(Valori, Dato, Valori.Length)
            ' These values come after the reset loop, which would otherwise overwrite them with
            ' "", False or 0D; the reopened model is later checked against them.
            basModulo.DB001001 = 25000D
            basModulo.DB001008 = "01/01/2015"
            basModulo.DB001010 = True
            basModulo.DB001201 = 120D
            basModulo.AU001001 = "A"
            basModulo.AU001003 = False
            basModulo.AU001004 = 1500D
            M.AggiungiRiga(False, 1, 1, False)
            M.txtDATAFIRMA.Text = "15/03/2015"
            ' Runs the save through the same menu or toolbar item the user clicks, found by its
            ' UICommand key.
            Comando(M, "cmdSalva").PerformClick()
            ' The saved ID is taken from lblID before M is disposed.
            Dim ID As Long = CLng(M.lblID.Text)
            M.Hide()
            M.Dispose()

            ' A separate frmModello shows that the values come back from the database and not from
            ' M's datasets.
            Dim N As New frmModello
            N.CreaColonne("0")
            N.RichiamaModelloEsistente(ID)
            N.Show()
            Assert.Equal("ROSSI MARIO", N.lblDenominazione.Text)
            Assert.Equal("15/03/2015", N.txtDATAFIRMA.Text)
            ' The creation date is expected to be today, so a run that crosses midnight fails
            ' here.
            Assert.Equal(FormatDateTime(Now, DateFormat.ShortDate), N.lblDATACREAZIONEMOD.Text)
            Dim D As DataRow = N.dsD.Tables("D").Rows(0)
            Assert.Equal("BIANCHI", D("COGNOME"))
            Assert.Equal("01/08/1985", D("DATANASCITA"))
            Assert.True(CBool(D("QUADROG")))
            Dim G1 As DataRow = N.dsG1.Tables("G1").Rows(0)
            Assert.Equal(25000.0, CDbl(G1("DB001001")))
            Assert.Equal("01/01/2015", G1("DB001008"))
            Assert.True(CBool(G1("DB001010")))
            Assert.Equal(120.0, CDbl(N.dsG2.Tables("G2").Rows(0)("DB001201")))
            Dim H As DataRow = N.dsH.Tables("H").Rows(0)
            Assert.Equal("A", H("AU001001"))
            Assert.Equal(1500.0, CDbl(H("AU001004")))
            ' A single H row shows that saving and reopening did not duplicate the form.
            Assert.Equal(1, N.dsH.Tables("H").Rows.Count)
            N.Hide()
            N.Dispose()
        End Using
        ' The timer records the title of every modal window it answers, so an empty list means no
        ' message appeared at any step.
        Assert.Empty(Messaggi)
    End Sub

    ' frmImportAziendaAbaco elenca le aziende del database della contabilità e importa quella spuntata
    <Fact>
    Public Sub AziendeImportateDallaContabilita()
        NuovoDatabase()
        Dim Abaco As String = Path.Combine(Path.GetTempPath(), "Abaco-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim Conn As New ADODB.Connection
        Conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Abaco & ";"
        Conn.Open()
        Dim Schema As String = Path.Combine(Path.GetDirectoryName(GetType(DatabaseTests).Assembly.Location), "../../../../../stubs/Abaco/Abaco.sql")
        ' With Multiline, $ matches each line end, so only a semicolon that ends a line splits
        ' statements; blank pieces are skipped below.
        For Each Istruzione As String In Text.RegularExpressions.Regex.Split(File.ReadAllText(Schema), ";\s*$", Text.RegularExpressions.RegexOptions.Multiline)
            If Trim(Istruzione) <> "" Then Conn.Execute(Istruzione)
        Next
        ' Two companies are inserted but only A7 gets an Anagrafiche row, and the grid is expected
        ' to list a single company.
        Conn.Execute("INSERT INTO Aziende (CodiceAz) VALUES ('BASE'), ('A7')")
        Conn.Execute("INSERT INTO Anagrafiche (CodiceAna, CodiceFiscale, RagioneSociale, Persona, Comune, Provincia, CAP, Indirizzo, NumeroCivico) VALUES ('A7', '01234567897', 'Ferramenta Srl', 0, 'TORINO', 'TO', '10121', 'VIA PO', '3')")
        Conn.Close()
        Dim Messaggi As New List(Of String)
        Try
            ' These settings point the import form at the temporary Access file; Finally deletes
            ' the whole Costanti section of AbaAziendale.
            SaveSetting("AbaAziendale", "Costanti", "CartellaProgramma", Path.GetDirectoryName(Abaco))
            SaveSetting("AbaAziendale", "Costanti", "TipoServer", "ACCESS")
            SaveSetting("AbaAziendale", "Costanti", "PathDBAccess", Abaco)
            Using Risposta As Timer = RispondiAiMessaggi(Messaggi)
                Dim F As New frmImportAziendaAbaco
                F.Show()
                Assert.Equal(1, F.rptcListaAziende.RowCount)
                Dim Riga As Janus.Windows.GridEX.GridEXRow = F.rptcListaAziende.GetDataRows()(0)
                Assert.Equal("01234567897", Riga.Cells(1).Value)
                ' Cell 0 is the tick box and cell 1 the fiscal code shown for the company.
                Riga.Cells(0).Value = True
                F.cmdCreaNuova.PerformClick()
            End Using
        Finally
            DeleteSetting("AbaAziendale", "Costanti")
        End Try
        Assert.Empty(Messaggi)
        Dim Rs As New ADODB.Recordset
        Rs.Open("SELECT * FROM AB_AZIENDE", basModulo.Base, 1, 1)
        Assert.Equal(1, Rs.RecordCount)
        Assert.Equal("A7", Rs.Fields("CodiceAz").Value)
        Assert.Equal("FERRAMENTA SRL", Rs.Fields("RS").Value)
        ' RS comes back uppercased, and INDIRIZZO joins Indirizzo and NumeroCivico with a space:
        ' "VIA PO" and "3" give "VIA PO 3".
        Assert.Equal("VIA PO 3", Rs.Fields("INDIRIZZO").Value)
        Assert.True(Rs.Fields("ABACO").Value)
        Rs.Close()
    End Sub

    ' Risponde Sì/OK a ogni finestra modale (messaggi) e ne annota il titolo
    Private Function RispondiAiMessaggi(ByVal Messaggi As List(Of String)) As Timer
        ' A Windows Forms timer ticks on the UI thread, and it still ticks while a modal loop is
        ' pumping messages, which lets it answer MsgBox and ShowDialog windows.
        Dim T As New Timer With {.Interval = 200}
        ' I pulsanti dei messaggi di Mono non hanno DialogResult: si cercano dal testo
        AddHandler T.Tick, Sub()
                               ' The loop works on a snapshot, because closing a form changes
                               ' OpenForms while it is being enumerated.
                               For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not F.Modal Then Continue For
                                   Messaggi.Add(F.Text)
                                   Dim B As Button = F.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text = "Yes" OrElse x.Text = "OK")
                                   ' Whichever Yes or OK button comes first in control order is
                                   ' clicked; a modal window with neither is simply closed.
                                   If B Is Nothing Then F.Close() Else B.PerformClick()
                               Next
                           End Sub
        T.Start()
        ' The caller owns the timer, and disposing it at the end of the Using block stops the
        ' answers.
        Return T
    End Function

    ' La voce di menu o il pulsante della barra dei comandi Janus che porta il comando Chiave
    Private Function Comando(ByVal F As Form, ByVal Chiave As String) As ToolStripItem
        Dim Elementi As New List(Of ToolStripItem)
        ' Depth-first walk over every nested control, collecting the top-level items of each
        ' ToolStrip found.
        Dim Controlli As New Stack(Of Control)({F})
        While Controlli.Count > 0
            Dim C As Control = Controlli.Pop()
            For Each Figlio As Control In C.Controls
                Controlli.Push(Figlio)
            Next
            If TypeOf C Is ToolStrip Then Elementi.AddRange(CType(C, ToolStrip).Items.Cast(Of ToolStripItem)())
        End While
        ' The list grows while it is scanned: each dropdown's items are appended and visited
        ' later, so menus of any depth are searched, and the loop ends when i reaches the count.
        For i As Integer = 0 To Integer.MaxValue
            If i >= Elementi.Count Then Exit For
            If TypeOf Elementi(i) Is ToolStripDropDownItem Then Elementi.AddRange(CType(Elementi(i), ToolStripDropDownItem).DropDownItems.Cast(Of ToolStripItem)())
            ' Items whose Tag is not a UICommand are skipped.
            Dim K As Janus.Windows.UI.CommandBars.UICommand = TryCast(Elementi(i).Tag, Janus.Windows.UI.CommandBars.UICommand)
            If K IsNot Nothing AndAlso K.Key = Chiave Then Return Elementi(i)
        Next
        ' No item carries the key, so the key itself is the exception message.
        Throw New InvalidOperationException(Chiave)
    End Function

End Class

Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports CU2015

' I lavori sul modello (frmModello) e sui percipienti (frmCU, frmImportaCSV, frmRicercaCU), fatti
' dal codice dei form del programma sull'istanza predefinita di frmModello, come li fa il programma.
Public Class ModelloTests
    Implements IDisposable

    Private Risposte As Timer
    Private ReadOnly Titoli As New List(Of String)

    ' L'istanza predefinita di frmModello, quella che usano frmCU, frmImportaCSV e frmRicercaCU
    Private Shared Property Modello As frmModello
        Get
            Return Global.CU2015.My.MyProject.Forms.frmModello
        End Get
        Set(ByVal value As frmModello)
            Global.CU2015.My.MyProject.Forms.frmModello = value
        End Set
    End Property

    Public Sub New()
        DatabaseDiProva.NuovoDatabase()
        CodAnaAzienda = "PROVA"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Risposte IsNot Nothing Then Risposte.Dispose()
        Modello.Hide()
        Modello = Nothing
    End Sub

    ' Un modello nuovo (ID 0) o salvato, del tipo dato, aperto e mostrato come lo apre
    ' frmGestioneModello; da qui ogni finestra modale (messaggi, scelta dei file) riceve Sì, OK,
    ' Apri o Salva
    Private Sub ApriModello(ByVal Tipo As String, ByVal ID As Long)
        If Risposte Is Nothing Then
            Risposte = New Timer With {.Interval = 100}
            AddHandler Risposte.Tick, AddressOf Rispondi
            Risposte.Start()
        End If
        Modello.Hide()
        Modello = Nothing
        Modello.CreaColonne(Tipo)
        Modello.RichiamaModelloEsistente(ID)
        Modello.Show()
    End Sub

    Private Sub Rispondi(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms
            If Not F.Modal Then Continue For
            Titoli.Add(F.Text)
            F.Controls.OfType(Of Button)().First(Function(b) {"Yes", "Sì", "OK", "Open", "Apri", "Save", "Salva"}.Contains(b.Text)).PerformClick()
            Exit For
        Next
    End Sub

    ' Un metodo privato di un form (gestore di evento, Salva) chiamato come lo chiama il form
    Private Shared Sub Esegui(ByVal Oggetto As Object, ByVal Nome As String, ParamArray Argomenti() As Object)
        Oggetto.GetType().GetMethod(Nome, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Oggetto, Argomenti)
    End Sub

    ' Un percipiente nuovo, come lo passa frmCU ad AggiungiRiga; con un compenso, col suo quadro H
    Private Shared Sub Percipiente(ByVal CF As String, ByVal Cognome As String, ByVal Anomalo As Boolean, Optional ByVal Compenso As Decimal = 0)
        SvuotaDati(True)
        For i As Integer = 1 To 25
            Dato(i) = ""
        Next
        Dato(1) = CF : Dato(2) = Cognome
        Dato(22) = False : Dato(23) = (Compenso <> 0) : Dato(24) = Anomalo
        Dato(26) = 0 : Dato(27) = If(Compenso <> 0, 1, 0) : Dato(28) = "0" : Dato(29) = "0" : Dato(30) = "000000"
        AU001001 = "A" : AU001002 = "" : AU001003 = False
        For i As Integer = 4 To 23
            GetType(basModulo).GetField("AU0010" & i.ToString("00")).SetValue(Nothing, If(i = 4, Compenso, 0D))
        Next
        Modello.AggiungiRiga(False, 1, 0, False)
    End Sub

    ' I file d'esempio scritti dal programma hanno le colonne che l'import vuole: con due
    ' percipienti ciascuno si importano, H (45 colonne) e G (281)
    <Fact>
    Public Sub FileEsempioEImportCsvQuadriHeG()
        ApriModello("0", 0)
        Using Importa As New frmImportaCSV
            For Each Quadro As String In {"H", "G"}
                Dim FileCsv As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), If(Quadro = "H", "H_autonomo.csv", "G_dipendenti.csv"))
                Importa.optQuadroH.Checked = (Quadro = "H")
                Importa.optQuadroG.Checked = (Quadro = "G")
                Esegui(Importa, "cmdGeneraFileEsempio_Click", Nothing, EventArgs.Empty)
                Dim Colonne As Integer = File.ReadAllText(FileCsv).Split(";"c).Length
                Assert.Equal(If(Quadro = "H", 45, 281), Colonne)
                For Each CF As String In {"RSSMRA85T10A562S", "BNCLRA90A41H501F"}
                    Dim Celle(Colonne - 1) As String
                    ' Il compenso: AU001004 (colonna 24) in H, DB001001 (colonna 21) in G
                    Celle(0) = CF : Celle(1) = "COGNOME" : Celle(If(Quadro = "H", 24, 21)) = "1000"
                    File.AppendAllText(FileCsv, vbCrLf & String.Join(";", Celle))
                Next
                Importa.OpenFileDialogCSV.FileName = FileCsv
                Esegui(Importa, "cmdImporta_Click", Nothing, EventArgs.Empty)
                File.Delete(FileCsv)
            Next
        End Using
        Dim D As DataTable = Modello.dsD.Tables("D")
        Assert.Equal({1L, 2L, 3L, 4L}, D.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("PROGRESSIVO"))).OrderBy(Function(p) p))
        Assert.Equal(2, Modello.dsH.Tables("H").Select("AU001004 = 1000").Length)
        Assert.Equal(2, Modello.dsG1.Tables("G1").Select("DB001001 = 1000").Length)
        Assert.Equal(2, Modello.dsG2.Tables("G2").Rows.Count)
        Assert.DoesNotContain(Titoli, Function(t) t.StartsWith("Errore"))
    End Sub

    ' "Specifiche tecniche": senza la shell di Windows il PDF va a xdg-open (qui uno script che
    ' scrive quello che riceve) col suo percorso di questo sistema, e il programma resta su
    <Fact>
    Public Sub SpecificheTecnicheAperteConXdgOpen()
        Dim Cartella As String = Path.Combine(Path.GetTempPath(), "CU2015-xdg-" & Guid.NewGuid().ToString("N"))
        Dim Ricevuto As String = Path.Combine(Cartella, "ricevuto")
        Directory.CreateDirectory(Cartella)
        File.WriteAllText(Path.Combine(Cartella, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" > '" & Ricevuto & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(Cartella, "xdg-open")).WaitForExit()
        Dim Percorso As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Cartella & ":" & Percorso)
        Try
            ApriModello("0", 0)
            Using Importa As New frmImportaCSV
                Importa.Show()
                Importa.cmdSpecifiche.PerformClick()
                For i As Integer = 1 To 100
                    If File.Exists(Ricevuto) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.True(Importa.Visible)
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", Percorso)
        End Try
        Assert.Equal(Path.GetDirectoryName(CartellaDtb) & "/Modelli/Pagine/Specifiche_CU_2015.pdf", File.ReadAllText(Ricevuto).Trim())
        Assert.True(Modello.Visible)
        Assert.Empty(Titoli)
    End Sub

    ' Uscendo dal codice fiscale la scheda del percipiente compila comune e provincia di nascita,
    ' data e sesso
    <Fact>
    Public Sub SchedaCompilataDalCodiceFiscale()
        ApriModello("0", 0)
        Using Scheda As New frmCU
            Scheda.Rigo(False, False, False, 0)
            Scheda.txtCF.Text = "BNCLRA90A41H501F"
            Esegui(Scheda, "txtCF_LostFocus", Nothing, EventArgs.Empty)
            Assert.Equal("ROMA", Scheda.txtCOMUNENASCITA.Text)
            Assert.Equal("RM", Scheda.txtPRNASCITA.Text)
            Assert.Equal("01/01/1990", Scheda.txtDATANASCITA.Text)
            Assert.Equal("F", Scheda.cmbSESSO.SelectedValue)
        End Using
    End Sub

    ' Col filtro attivo la griglia mostra solo i percipienti che contengono il testo; tolto, tutti
    <Fact>
    Public Sub FiltroPercipienti()
        ApriModello("0", 0)
        Percipiente("RSSMRA85T10A562S", "ROSSI", False)
        Percipiente("BNCLRA90A41H501F", "BIANCHI", False)
        Modello.txtFiltro.Text = "BIANCHI"
        Assert.Equal(2, Modello.rptcD.RowCount)
        Modello.chkAttivaFiltro.Checked = True
        Assert.Equal("BNCLRA90A41H501F", Assert.Single(Modello.rptcD.GetDataRows()).Cells(1).Value)
        Modello.chkAttivaFiltro.Checked = False
        Assert.Equal(2, Modello.rptcD.RowCount)
    End Sub

    ' Un percipiente con dato anomalo accende l'etichetta delle anomalie e la sua riga è in rosso
    <Fact>
    Public Sub EtichettaAnomalieERigheInRosso()
        ApriModello("0", 0)
        Modello.tabModello.TabPages("UiTabPagePercipienti").Selected = True
        Percipiente("RSSMRA85T10A562S", "ROSSI", False)
        Assert.False(Modello.lblAnamalieDettagli.Visible)
        Percipiente("BNCLRA90A41H501F", "BIANCHI", True)
        Assert.True(Modello.lblAnamalieDettagli.Visible)
        Assert.Equal(Color.Red, Modello.rptcD.Rows(1).DefaultCellStyle.ForeColor)
        Assert.NotEqual(Color.Red, Modello.rptcD.Rows(0).DefaultCellStyle.ForeColor)
    End Sub

    ' Dal menu: "Elimina Rigo" toglie il percipiente selezionato col suo quadro H, "Elimina tutti",
    ' confermato, toglie gli altri
    <Fact>
    Public Sub EliminaPercipienteETuttiIPercipienti()
        ApriModello("0", 0)
        Percipiente("RSSMRA85T10A562S", "ROSSI", False, 750D)
        Percipiente("BNCLRA90A41H501F", "BIANCHI", False, 300D)
        Percipiente("VRDLGU80A01L219X", "VERDI", False, 100D)
        Modello.tabModello.TabPages("UiTabPagePercipienti").Selected = True
        Modello.rptcD.Row = 0
        AvvioTests.Comando(Modello, "cmdElimina")
        Assert.Equal({"BIANCHI", "VERDI"}, Modello.rptcD.GetDataRows().Select(Function(r) CStr(r.Cells(2).Value)))
        Assert.Equal({300D, 100D}, Modello.dsH.Tables("H").Select("", "", DataViewRowState.CurrentRows).Select(Function(r) CDec(r("AU001004"))))
        AvvioTests.Comando(Modello, "cmdEliminaQuadro")
        Assert.Equal(0, Modello.rptcD.RowCount)
        Assert.Empty(Modello.dsH.Tables("H").Select("", "", DataViewRowState.CurrentRows))
    End Sub

    ' Un percipiente nuovo con due moduli G e un modulo H li tiene tutti dopo il salvataggio e la
    ' riapertura; il percipiente selezionato nella griglia resta com'era
    <Fact>
    Public Sub DueModuliGEUnModuloHDopoSalvaERiapri()
        ApriModello("0", 0)
        Percipiente("BNCLRA90A41H501F", "BIANCHI", False)
        Modello.rptcD.Row = 0
        Using Scheda As New frmCU
            Scheda.Rigo(False, False, False, 0)
            Scheda.txtCF.Text = "RSSMRA85T10A562S"
            Scheda.txtCOGNOME.Text = "ROSSI"
            Scheda.chkQuadroG.Checked = True
            Scheda.chkQuadroH.Checked = True
            Scheda.txtAU001004.Value = 500D
            Scheda.txtDB001001.Value = 1000D
            Esegui(Scheda, "cmdNuovoModuloG_Click", Nothing, EventArgs.Empty)
            Scheda.txtDB001001.Value = 2000D
            Esegui(Scheda, "cmdOK_Click", Nothing, EventArgs.Empty)
        End Using
        Esegui(Modello, "Salva")
        ApriModello("0", CLng(Modello.lblID.Text))
        Assert.Equal({"BIANCHI", "ROSSI"}, Modello.dsD.Tables("D").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("COGNOME"))).OrderBy(Function(c) c))
        Assert.Equal({1000D, 2000D}, Modello.dsG1.Tables("G1").Select("CF = 'RSSMRA85T10A562S'", "MODULO").Select(Function(r) CDec(r("DB001001"))))
        Assert.Equal(500D, CDec(Assert.Single(Modello.dsH.Tables("H").Select("CF = 'RSSMRA85T10A562S'"))("AU001004")))
        Assert.DoesNotContain(Titoli, Function(t) t.StartsWith("Errore"))
    End Sub

    ' Il campo 113 uguale alla somma dei campi 102-109 o al campo 101 va bene: il percipiente col
    ' quadro G compilato si salva senza domande; diverso da entrambi, il programma chiede
    <Theory>
    <InlineData(300, 0)>
    <InlineData(1000, 0)>
    <InlineData(500, 1)>
    Public Sub Campo113UgualeAllaSommaOAlCampo101(ByVal Campo113 As Decimal, ByVal Domande As Integer)
        ApriModello("0", 0)
        Using Scheda As New frmCU
            Scheda.Rigo(False, False, False, 0)
            Scheda.txtCF.Text = "BNCLRA90A41H501F"
            Esegui(Scheda, "txtCF_LostFocus", Nothing, EventArgs.Empty)
            Scheda.txtCOGNOME.Text = "BIANCHI"
            Scheda.txtNOME.Text = "LAURA"
            Scheda.chkQuadroG.Checked = True
            Scheda.cmbDB001002.SelectedValue = 1
            Scheda.txtDB001001.Value = 10000D
            Scheda.txtDB001006.Value = 365D
            Scheda.txtDB001008.Text = "01/01/2014"
            Scheda.cmbDB001119.SelectedValue = 1
            Scheda.txtDB001120.Value = 1D
            Scheda.txtDB001101.Value = 1000D
            Scheda.txtDB001102.Value = 300D
            Scheda.txtDB001113.Value = Campo113
            Esegui(Scheda, "cmdOK_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(Domande, Titoli.Count)
    End Sub

    ' Una certificazione di un modello ordinario salvato, col suo quadro H, si richiama in un
    ' modello sostitutivo come invio sostitutivo (TIPOINVIO "1")
    <Fact>
    Public Sub RichiamoInModelloSostitutivo()
        ApriModello("0", 0)
        Percipiente("RSSMRA85T10A562S", "ROSSI", False, 750D)
        Esegui(Modello, "Salva")
        ApriModello("1", 0)
        Using Ricerca As New frmRicercaCU
            Ricerca.Show()
            Ricerca.rptcD.GetDataRows()(0).Cells(0).Value = True
            Esegui(Ricerca, "cmdOk_Click", Nothing, EventArgs.Empty)
        End Using
        Dim Riga As DataRow = Assert.Single(Modello.dsD.Tables("D").Rows.Cast(Of DataRow))
        Assert.Equal("ROSSI", Riga("COGNOME"))
        Assert.Equal("1", Riga("TIPOINVIO"))
        Assert.Equal(750D, CDec(Assert.Single(Modello.dsH.Tables("H").Select("PROGRESSIVO = " & Riga("PROGRESSIVO")))("AU001004")))
        Assert.DoesNotContain(Titoli, Function(t) t.StartsWith("Errore"))
    End Sub

    ' Il quadro H dai movimenti delle ritenute della contabilità (stubs/Abaco/Abaco.sql): un
    ' percipiente per codice tributo, nascita dal codice fiscale, domicilio dall'anagrafica,
    ' compensi sommati
    <Fact>
    Public Sub QuadroHDallaContabilita()
        Dim Abaco As String = Path.Combine(Path.GetTempPath(), "Abaco-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim Conn As New ADODB.Connection
        Conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Abaco & ";"
        Conn.Open()
        Dim Schema As String = Path.Combine(Path.GetDirectoryName(GetType(ModelloTests).Assembly.Location), "../../../../../stubs/Abaco/Abaco.sql")
        For Each Istruzione As String In System.Text.RegularExpressions.Regex.Split(File.ReadAllText(Schema), ";\s*$", System.Text.RegularExpressions.RegexOptions.Multiline)
            If Trim(Istruzione) <> "" Then Conn.Execute(Istruzione)
        Next
        Conn.Execute("INSERT INTO Anagrafiche (CodiceAna, CodiceFiscale, RagioneSociale, Persona, Comune, Provincia) VALUES ('P1', 'BNCLRA90A41H501F', 'BIANCHI', 1, 'TORINO', 'TO')")
        Conn.Execute("INSERT INTO MovRA (CODICEAZ, CodiceAna, TipoTributo, DataOperazione, AzioneSuRitenuta, TotaleCorrisposto, Imponibile, ImportoRitenuta) VALUES ('PROVA', 'P1', 'A', '2014-03-10', 'R', 1000, 1000, 200), ('PROVA', 'P1', 'A', '2014-09-10', 'R', 500, 500, 100)")
        Conn.Close()
        Dim Impostazioni As New Dictionary(Of String, String) From {{"CartellaProgramma", Path.GetDirectoryName(Abaco)}, {"TipoServer", "ACCESS"}, {"PathDBAccess", Abaco}}
        Try
            For Each I In Impostazioni
                SaveSetting("AbaAziendale", "Costanti", I.Key, I.Value)
            Next
            ApriModello("0", 0)
            Esegui(Modello, "ImportQuadroH_Da_Abaco")
        Finally
            For Each I In Impostazioni
                DeleteSetting("AbaAziendale", "Costanti", I.Key)
            Next
        End Try
        Dim D As DataRow = Assert.Single(Modello.dsD.Tables("D").Rows.Cast(Of DataRow))
        Assert.Equal({"BNCLRA90A41H501F", "F", "01/01/1990", "ROMA"}, {D("CF"), D("SESSO"), D("DATANASCITA"), D("COMUNENASCITA")})
        Assert.Equal({"TORINO", "TO", "L219"}, {D("COMUNE2014"), D("PR2014"), D("CODICECOMUNE2014")})
        Dim H As DataRow = Assert.Single(Modello.dsH.Tables("H").Rows.Cast(Of DataRow))
        Assert.Equal("A", H("AU001001"))
        Assert.Equal(1500D, CDec(H("AU001004")))
        Assert.DoesNotContain(Titoli, Function(t) t.StartsWith("Errore"))
    End Sub

End Class

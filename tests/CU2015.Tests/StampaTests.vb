Imports System.IO
Imports System.Reflection
Imports CU2015

' Stampa delle certificazioni in PDF (DllStampaModello), chiamata come la chiama frmModello: le
' pagine modello stanno in <cartella del database>\Modelli\Pagine, dove il test copia quelle che
' la build mette accanto al programma. I messaggi li chiude un timer, che ne tiene il testo.
Public Class StampaTests
    Implements IDisposable

    Private ReadOnly Pagine As String
    Private ReadOnly ID As Integer
    Private ReadOnly Messaggi As New List(Of String)
    Private ReadOnly Risposte As New Timer With {.Interval = 200}

    ' Un modello con due percipienti: ROSSI con un modulo G (G1 + G2), VERDI con un modulo H
    Public Sub New()
        Pagine = Path.GetDirectoryName(DatabaseDiProva.NuovoDatabase()) & "\Modelli\Pagine"
        Directory.CreateDirectory(Pagine)
        For Each F In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Modelli", "Pagine"))
            File.Copy(F, Path.Combine(Pagine, Path.GetFileName(F)))
        Next
        Inserisci("AB_AZIENDE", "CodiceAz", "PROVA", "CF", "01234567890", "Persona", False, "RS", "ALFA COSTRUZIONI SRL", "COMUNE", "ROMA", "PR", "RM")
        ID = Inserisci("AB_FRONTESPIZIO", "CodiceAz", "PROVA", "TIPOINVIO", "0", "NG", 1, "NH", 1, "CT", True, "DATAFIRMA", "16/02/2015", "FIRMAST", "G. BIANCHI")
        Inserisci("CT", "ID", ID, "CodiceAz", "PROVA", "CELLULARE", "3331234567")
        Inserisci("D", "ID", ID, "PROGRESSIVO", 1, "CodiceAz", "PROVA", "CF", "RSSMRA70A01H501U", "COGNOME", "ROSSI", "NOME", "MARIO", "DATANASCITA", "01/01/1970", "QUADROG", True)
        Inserisci("D", "ID", ID, "PROGRESSIVO", 2, "CodiceAz", "PROVA", "CF", "VRDLGU80A01F205X", "COGNOME", "VERDI", "NOME", "LUIGI", "QUADROH", True)
        Inserisci("G1", "ID", ID, "PROGRESSIVO", 1, "MODULO", 1, "CodiceAz", "PROVA", "CF", "RSSMRA70A01H501U", "DB001001", 25000.5)
        Inserisci("G2", "ID", ID, "PROGRESSIVO", 1, "MODULO", 1, "CodiceAz", "PROVA", "CF", "RSSMRA70A01H501U", "DB001201", 1200.0)
        Inserisci("H", "ID", ID, "PROGRESSIVO", 2, "MODULO", 1, "CodiceAz", "PROVA", "CF", "VRDLGU80A01F205X", "AU001001", "A", "AU001004", 1500.0)
        ' Come il salvataggio del programma: i campi di testo lasciati vuoti valgono ""
        For Each Tabella In {"AB_AZIENDE", "AB_FRONTESPIZIO", "CT", "D", "G1", "G2", "H"}
            Dim Rs As New ADODB.Recordset
            Rs.Open("PRAGMA table_info(" & Tabella & ")", basModulo.Base)
            Do While Not Rs.EOF
                If CStr(Rs.Fields("type").Value).StartsWith("TEXT") Then basModulo.Base.Execute("UPDATE " & Tabella & " SET [" & Rs.Fields("name").Value & "]='' WHERE [" & Rs.Fields("name").Value & "] IS NULL")
                Rs.MoveNext()
            Loop
            Rs.Close()
        Next
        AddHandler Risposte.Tick, Sub()
                                      For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                          If Not F.Modal OrElse TypeOf F Is frmFitroStampa Then Continue For
                                          Messaggi.Add(CStr(F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F)))
                                          ' Chiusa, la domanda "Vuoi aprire il file?" vale No
                                          F.Close()
                                      Next
                                  End Sub
        Risposte.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Risposte.Dispose()
    End Sub

    ' "Stampa Certificazione Unica": un solo PDF sulla scrivania, con le pagine nell'ordine in cui
    ' il codice le crea (1, 2; ROSSI 3, 4, 5, 6, 8, 9; VERDI 3, 7, 8, 9) e i valori del modello
    ' (dal menu di frmModello, con le opzioni di frmFitroStampa: per codice fiscale, pagine 8 e 9)
    <Fact>
    Public Sub StampaDelModelloInUnPdf()
        basModulo.CodAnaAzienda = "PROVA"
        Dim Modello As New frmModello
        Try
            Modello.CreaColonne("0")
            Modello.RichiamaModelloEsistente(ID)
            Modello.Show()
            AddHandler Risposte.Tick, Sub()
                                          Dim Opzioni = Application.OpenForms.OfType(Of frmFitroStampa)().FirstOrDefault()
                                          If Opzioni Is Nothing OrElse Not Opzioni.Modal Then Return
                                          Opzioni.cmbOrdinamento.SelectedValue = "CF"
                                          Opzioni.chkP852.Checked = True
                                          Opzioni.cmdOk.PerformClick()
                                      End Sub
            AvvioTests.Comando(Modello, "cmdStampaModello")
        Finally
            Modello.Dispose()
        End Try

        Dim Domanda As String = Messaggi.Single()
        Assert.StartsWith("Il file PDF è stato salvato nella cartella ", Domanda)
        Dim Nome As String = Domanda.Substring(43, Domanda.IndexOf(". Vuoi") - 43).Replace("\", "/")
        Dim Testo As String() = TestoPdf(Nome)
        File.Delete(Nome)
        Assert.Equal(12, Testo.Length)
        Assert.Contains("ALFA COSTRUZIONI SRL", Testo(0))
        Assert.Contains("3331234567", Testo(1))
        Assert.Contains("ROSSI", Testo(2))
        Assert.Contains("1970", Testo(2))
        Assert.Contains("25.000,50", Testo(3))
        Assert.Contains("1.200,00", Testo(4))
        Assert.Contains("VERDI", Testo(8))
        Assert.Contains("1.500,00", Testo(9))
        Assert.Contains("VRDLGU80A01F205X", Testo(11).Replace(" ", ""))
    End Sub

    ' "Stampa elenco percipienti" dal menu di frmModello e "Stampa" della sua anteprima: la coda PDF
    ' di CUPS (.ci/run la crea) scrive nella cartella PDF della home la lista con titolo, righe e data
    <Fact>
    Public Sub ElencoPercipientiStampatoDallAnteprima()
        basModulo.CodAnaAzienda = "PROVA"
        Dim Coda As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim Inizio As DateTime = Now.AddSeconds(-1)
        Dim Modello As New frmModello
        Try
            Modello.CreaColonne("0")
            Modello.RichiamaModelloEsistente(ID)
            Modello.Show()
            ' La lista si stampa dalla scheda dei percipienti
            Modello.tabModello.SelectedIndex = 2
            AvvioTests.Comando(Modello, "cmdStampaLista")
            Dim Anteprima = Application.OpenForms.OfType(Of frmPrintPreview).Single()
            Assert.Same(Modello, Anteprima.Owner)
            ' L'anteprima mostra le pagine, poi "Stampa"
            Application.DoEvents()
            Anteprima.cmdStampa.PerformClick()
        Finally
            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                F.Dispose()
            Next
        End Try

        ' Il lavoro è finito quando CUPS non ne ha più in coda
        Dim Nuovo As String = Nothing
        For i As Integer = 1 To 300
            If Directory.Exists(Coda) Then Nuovo = Directory.GetFiles(Coda, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTime(f) >= Inizio)
            If Nuovo IsNot Nothing AndAlso Comando("lpstat", "-o") = "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim Testo As String = String.Concat(TestoPdf(Nuovo))
        File.Delete(Nuovo)
        Assert.Contains("ALFA COSTRUZIONI SRL - Percipienti", Testo)
        Assert.Contains("RSSMRA70A01H501U", Testo)
        Assert.Contains("VERDI", Testo)
        Assert.Contains(Today.ToString("dd/MM/yyyy"), Testo)
        Assert.Empty(Messaggi)
    End Sub

    ' "Stampa singole certificazioni selezionate": il PDF del solo percipiente, chiamato col suo
    ' CF, nella cartella scelta, senza le pagine della ditta e senza domanda
    <Fact>
    Public Sub StampaSingolaNellaCartellaScelta()
        Dim Cartella As String = Path.GetDirectoryName(Pagine)
        Dim S As New DllStampaModello.clsStampaModello
        Assert.True(S.IniziaStampa(Pagine, CStr(ID), basModulo.ConnessioneVista, "PROVA", 2, "CF", "", True))
        S.StampaDefinitivamente("VRDLGU80A01F205X", Cartella, True)

        Assert.Empty(Messaggi)
        Dim Testo As String() = TestoPdf(Path.Combine(Cartella, "VRDLGU80A01F205X.pdf"))
        Assert.Equal(4, Testo.Length)
        Assert.Contains("VERDI", Testo(0))
        Assert.DoesNotContain("ROSSI", String.Concat(Testo))
    End Sub

    ' Senza una delle nove pagine IniziaStampa risponde False: frmModello mostra "Modelli non trovati"
    <Fact>
    Public Sub PaginaModelloMancante()
        File.Delete(Path.Combine(Pagine, "9.pdf"))
        Assert.False(New DllStampaModello.clsStampaModello().IniziaStampa(Pagine, CStr(ID), basModulo.ConnessioneVista, "PROVA", 0, "CF", "", True))
        Assert.Empty(Messaggi)
    End Sub

    Private Shared Function Inserisci(ByVal Tabella As String, ByVal ParamArray Valori() As Object) As Integer
        Dim Rs As New ADODB.Recordset
        Rs.Open("SELECT * FROM " & Tabella & " WHERE 1=0", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.AddNew()
        For i = 0 To Valori.Length - 1 Step 2
            Rs.Fields(CStr(Valori(i))).Value = Valori(i + 1)
        Next
        Rs.Update()
        If Tabella = "AB_FRONTESPIZIO" Then Inserisci = CInt(Rs.Fields("ID").Value)
        Rs.Close()
    End Function

    ' Il testo di ogni pagina del PDF (pdftotext separa le pagine con un salto pagina)
    Private Shared Function TestoPdf(ByVal Nome As String) As String()
        Assert.True(File.Exists(Nome), Nome)
        Return Comando("pdftotext", "-layout """ & Nome & """ -").TrimEnd(ChrW(12)).Split(ChrW(12))
    End Function

    ' Quello che un comando scrive
    Private Shared Function Comando(ByVal Nome As String, ByVal Argomenti As String) As String
        Using P As Process = Process.Start(New ProcessStartInfo(Nome, Argomenti) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Comando = P.StandardOutput.ReadToEnd()
            P.WaitForExit()
        End Using
    End Function

End Class

Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' Licenza: attivazione presso lo stand-in del server delle licenze (stubs/ServerLicenze, avviato
' dal test su una porta libera) e archivio XML della licenza.
Public Class LicenzaTests

    ' Il codice inserito arriva al server, che rifiuta: la licenza resta assente
    <Fact>
    Public Sub AttivazioneRifiutataDalServer()
        Dim Libera As New TcpListener(IPAddress.Loopback, 0)
        Libera.Start()
        Dim Porta As Integer = CType(Libera.LocalEndpoint, IPEndPoint).Port
        Libera.Stop()
        Dim Exe As String = Path.Combine(Path.GetDirectoryName(GetType(LicenzaTests).Assembly.Location), "../../../../../stubs/ServerLicenze/bin/Debug/net48/ServerLicenze.exe")
        Dim Server As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ " & Porta) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim UrlPrima As String = GetSetting("CU2015", "Costanti", "UrlServizioAttivazioni", "")
        ' Risponde all'InputBox con il codice e chiude il messaggio di attivazione non riuscita
        Dim Risposta As New Timer With {.Interval = 200}
        AddHandler Risposta.Tick, Sub()
                                      For Each F As Form In Application.OpenForms
                                          If Not F.Modal Then Continue For
                                          Dim Casella As TextBox = F.Controls.OfType(Of TextBox).FirstOrDefault()
                                          If Casella Is Nothing Then F.Close() Else Casella.Text = "CODICE-PROVA" : F.AcceptButton.PerformClick()
                                          Exit For
                                      Next
                                  End Sub
        Try
            SaveSetting("CU2015", "Costanti", "UrlServizioAttivazioni", "http://127.0.0.1:" & Porta & "/ServizioAttivazioni.asmx")
            Server.StandardOutput.ReadLine()
            Risposta.Start()
            Dim Registrazione As New RegistrazioneCU2015.clsRegistrazioneCU2015
            Registrazione.ControlloAttivazione(True)
            Dim Limite As Date = Now.AddSeconds(30)
            While Not Registrazione.FinitoAttivazione AndAlso Now < Limite
                Application.DoEvents()
            End While
            Assert.True(Registrazione.FinitoAttivazione)
            Assert.False(Registrazione.PresenzaLicenza)
        Finally
            Risposta.Dispose()
            Server.Kill()
            Server.WaitForExit()
            If UrlPrima = "" Then DeleteSetting("CU2015", "Costanti", "UrlServizioAttivazioni") Else SaveSetting("CU2015", "Costanti", "UrlServizioAttivazioni", UrlPrima)
        End Try
        Assert.Contains("<CodiceAttivazione>CODICE-PROVA</CodiceAttivazione>", Server.StandardOutput.ReadToEnd())
    End Sub

    ' Il numero di licenza salvato va nel file XML della macchina e si rilegge da una nuova Licenza
    <Fact>
    Public Sub NumeroLicenzaSalvatoERiletto()
        Dim Lic As New SKeyLicenzaCU2015.Licenza
        Dim Salvato As String = Lic.RecuperaLicenza()
        Try
            Lic.NLicenza = "NONVALIDA"
            Lic.SalvaLicenza()
            Assert.Equal("NONVALIDA", New SKeyLicenzaCU2015.Licenza().RecuperaLicenza())
            Assert.Contains("<NLicenza>NONVALIDA</NLicenza>", File.ReadAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "CU2015", "Licenza.xml")))
        Finally
            Lic.NLicenza = Salvato
            Lic.SalvaLicenza()
        End Try
    End Sub

End Class

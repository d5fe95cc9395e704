' La gestione degli errori (basGestioneErrore.GestioneERRORE): il server dati fuori linea è detto
' all'utente e ferma; ogni altro errore va al servizio di assistenza, che qui risponde "continua".
Public Class ErroriTests

    <Fact>
    Public Sub ErroreDiReteEErroreMandatoAllAssistenza()
        Dim Messaggi As New List(Of String)
        Dim Risposta As New Timer With {.Interval = 100}
        AddHandler Risposta.Tick, Sub()
                                      For Each F As Form In Application.OpenForms
                                          If Not F.Modal Then Continue For
                                          Messaggi.Add(F.Text)
                                          F.Controls.OfType(Of Button)().First(Function(b) {"Yes", "Sì", "OK"}.Contains(b.Text)).PerformClick()
                                          Exit For
                                      Next
                                  End Sub
        Risposta.Start()
        Try
            Assert.Equal("N", GestioneERRORE(-2147467259, "Disco non pronto", "Prova"))
            Assert.Equal("Errore di rete o disco", Messaggi.Last())
            Assert.Equal("Y", GestioneERRORE(5, "Argomento non valido", "Prova"))
            Assert.Equal("Errore", Messaggi.Last())
        Finally
            Risposta.Dispose()
        End Try
    End Sub

End Class

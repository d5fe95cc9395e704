Namespace My

    ''' <summary>
    ''' Avvio del programma: il modello My del compilatore crea Sub Main da questa classe. Il
    ''' database si apre prima che nasca la finestra principale, frmInputAzienda; il programma
    ''' finisce quando questa si chiude, non quando la si nasconde per aprire un'altra finestra.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CU2015.frmInputAzienda
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            basAvvio.ApriDatabase()
            Conversioni()
            ControlloAggiornamentoSito(True)
            LanciaLogDiAccesso()
        End Sub

    End Class

End Namespace

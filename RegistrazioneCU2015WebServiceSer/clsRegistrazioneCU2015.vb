Imports SKeyLicenzaCU2015

Namespace Global.RegistrazioneCU2015

    ' Attivazione della licenza di CU2015: controlla la licenza registrata e, se manca, chiede
    ' il codice di attivazione e lo invia al servizio delle attivazioni.
    Public Class clsRegistrazioneCU2015
        Public PresenzaLicenza As Boolean
        Public FinitoAttivazione As Boolean
        Private WithEvents Servizio As WebServiceServizioAttivazioni.ServizioAttivazioni
        Private Lic As New Licenza

        ' ChiediCodice: se la licenza non è valida chiede il codice all'utente
        Public Sub ControlloAttivazione(ByVal ChiediCodice As Boolean)
            Dim Codice As String = ""
            Lic.RecuperaLicenza()
            PresenzaLicenza = Lic.VerificaNumeroLicenza()
            If Not PresenzaLicenza And ChiediCodice Then Codice = Trim(InputBox("Inserire il codice di attivazione:", "Attivazione CU2015"))
            If Len(Codice) = 0 Then
                FinitoAttivazione = True
                Exit Sub
            End If
            If Len(Lic.RecuperaGUID()) = 0 Then
                Lic.GUID = System.Guid.NewGuid.ToString
                Lic.SalvaGUID()
            End If
            Servizio = New WebServiceServizioAttivazioni.ServizioAttivazioni
            Servizio.AttivaLicenzaAsync(Codice, Lic.CodiceMacchinaRilevato(), Lic.GUID)
        End Sub

        ' Il servizio risponde con il numero di licenza, vuoto se rifiuta il codice
        Private Sub Servizio_AttivaLicenzaCompleted(ByVal sender As Object, ByVal e As WebServiceServizioAttivazioni.AttivaLicenzaCompletedEventArgs) Handles Servizio.AttivaLicenzaCompleted
            If e.Error Is Nothing AndAlso Len(e.Result) > 0 Then
                Lic.NLicenza = e.Result
                Lic.SalvaLicenza()
            End If
            PresenzaLicenza = Lic.VerificaNumeroLicenza()
            FinitoAttivazione = True
        End Sub
    End Class

End Namespace

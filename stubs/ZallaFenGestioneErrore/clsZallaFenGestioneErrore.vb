' Stand-in for the support service's error client (ZallaFenGestioneErrore.clsZallaFenGestioneErrore),
' written from its one caller (basGestioneErrore.GestioneERRORE): it sends nothing anywhere, shows
' the error report and asks the user whether to go on.
Namespace ZallaFenGestioneErrore

    Public Class clsZallaFenGestioneErrore

        ''' <summary>"Y" when the user chooses to go on, "N" to stop.</summary>
        Public Function GestioneErroreRest_Y_N(ByVal Report As String) As String
            If MsgBox(Report & vbCr & vbCr & "Continuare?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Errore") = MsgBoxResult.Yes Then
                Return "Y"
            End If
            Return "N"
        End Function

    End Class

End Namespace

''' <summary>
''' Decides whether a caller may continue after an error, returning "Y" to go on and "N" otherwise.
''' Error -2147467259 is reported to the user as the data server going offline and returns "N".
''' Other errors go to an external error-handling object along with the program name, the release
''' read from settings, the caller and the error.
''' </summary>
Module basGestioneErrore
    Public Function GestioneERRORE(ByVal Numero As Integer, ByVal Descrizione As String, ByVal Dadove As String, Optional ByVal SenzaMessaggio As Boolean = False) As String
        Dim RispostaGestioneErrore As String = "N"
        Dim Percorso As String
        Percorso = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\ZallaFen\CU2015\"

        Dim ObjGestioneErrore As ZallaFenGestioneErrore.clsZallaFenGestioneErrore
        Try
            Dim Risposta As String
            If Numero = -2147467259 Then
                MsgBox("Attenzione il server dati non è più in linea. Il programma verrà chiuso. (" & Dadove & " " & Descrizione & ").", vbExclamation, "Errore di rete o disco")
                RispostaGestioneErrore = "N"
            Else
                ObjGestioneErrore = New ZallaFenGestioneErrore.clsZallaFenGestioneErrore
                Risposta = ObjGestioneErrore.GestioneErroreRest_Y_N("Programma: " & "CU2015" & " " & vbCr & _
                                                "Rel.: " & GetSetting("CU2015", "Costanti", "Rel", "1.0.0") & vbCr & _
                                                "GestioneErrore: " & Dadove & vbCr & _
                                                "Errore: " & Numero & ", " & Descrizione & "")
                ' An "N" answer ends the process here with End, so callers receive "N" only in the
                ' offline case or after an exception caught below.
                If Risposta = "N" Then
                    RispostaGestioneErrore = "N"
                    End
                Else
                    RispostaGestioneErrore = "Y"
                End If
            End If
        Catch ex As Exception
            MsgBox("Errore imprevisto.", vbCritical + vbOKOnly, "Controllo:")
        End Try
        Return RispostaGestioneErrore
    End Function
End Module

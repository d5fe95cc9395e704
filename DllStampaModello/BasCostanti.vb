''' <summary>
''' Shared state of the print library: the connection clsStampaModello reads from, the test-layout
''' switch and the right-aligned number format of the amount boxes.
''' </summary>
Public Module BasCostanti

    Public Base As ADODB.Connection
    ''' <summary>
    ''' When set, every field is printed as "X" to check the positions on the templates.
    ''' </summary>
    Public Prova As Boolean

    ''' <summary>
    ''' Opens a new connection on each call; IniziaStampa closes it at the end of the run.
    ''' </summary>
    Public Sub ApriDataBase(ByVal StringaConnessione As String)
        Base = New ADODB.Connection
        Base.Open(StringaConnessione)
    End Sub

    ''' <summary>
    ''' The number with Decimali decimals, right-aligned in Lunghezza characters (the font is
    ''' monospaced): "1234,5" with 13 and 2 gives "     1.234,50". An empty or zero amount leaves the
    ''' box empty (the callers blank "0" themselves only for the values they print as they are); a
    ''' value that is not a number (the "X" of Prova) is only aligned.
    ''' </summary>
    Public Function FormattaADestra(ByVal Valore As String, ByVal Lunghezza As Integer, ByVal Decimali As Integer) As String
        If Len(Valore) = 0 Then Return ""
        If IsNumeric(Valore) Then
            If CDec(Valore) = 0 Then Return ""
            Valore = FormatNumber(CDec(Valore), Decimali)
        End If
        Return Valore.PadLeft(Lunghezza)
    End Function

End Module

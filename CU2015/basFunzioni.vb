Imports System.Text.RegularExpressions

''' <summary>
''' Checks of the codice fiscale and the partita IVA, and the data a codice fiscale carries (sex,
''' birth date, birth town).
''' </summary>
Module basFunzioni

    ' Letters that stand for the digits 0-9 in a codice fiscale with omocodia.
    Private Const LettereOmocodia As String = "LMNPQRSTUV"
    ' Month letters A-T for January-December.
    Private Const LettereMese As String = "ABCDEHLMPRST"
    ' Values of 0-9 and A-Z in the odd positions (1st, 3rd, ...) for the check character.
    Private ReadOnly ValoriDispari() As Integer = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}

    ''' <summary>
    ''' Number and description of the current Err.
    ''' </summary>
    Public Structure DatiErrore
        Public Numero As Integer
        Public Descrizione As String
    End Structure

    Public Function AccertaErrore() As DatiErrore
        Dim Dati As DatiErrore
        Dati.Numero = Err.Number
        Dati.Descrizione = Err.Description
        Return Dati
    End Function

    ''' <summary>
    ''' True for a 16-character personal code whose last letter is its check character (digits may
    ''' be replaced by the omocodia letters), and for an 11-digit numeric code with a valid check
    ''' digit. False for empty text.
    ''' </summary>
    Public Function CheckCodFiscale(ByVal CodiceFiscale As String) As Boolean
        Dim CF As String = UCase(Trim(CodiceFiscale & ""))
        If Regex.IsMatch(CF, "^[0-9]{11}$") Then Return CheckPartitaIVA(CF, "IT")
        If Not Regex.IsMatch(CF, "^[A-Z]{6}[0-9LMNPQRSTUV]{2}[ABCDEHLMPRST][0-9LMNPQRSTUV]{2}[A-Z][0-9LMNPQRSTUV]{3}[A-Z]$") Then Return False

        Dim Somma As Integer = 0
        For i As Integer = 0 To 14
            ' Digits count as A-J: 0 as A, 1 as B and so on.
            Dim Valore As Integer = If(CF(i) <= "9"c, AscW(CF(i)) - AscW("0"c), AscW(CF(i)) - AscW("A"c))
            ' i = 0 is the 1st character, an odd position.
            Somma += If(i Mod 2 = 0, ValoriDispari(Valore), Valore)
        Next
        Return CF(15) = ChrW(AscW("A"c) + Somma Mod 26)
    End Function

    ''' <summary>
    ''' For "IT" (the only country the callers pass): 11 digits whose last one is the check digit
    ''' of the first ten.
    ''' </summary>
    Public Function CheckPartitaIVA(ByVal PartitaIVA As String, ByVal Nazione As String) As Boolean
        Dim PI As String = Trim(PartitaIVA & "")
        If Not Regex.IsMatch(PI, "^[0-9]{11}$") Then Return False

        Dim Somma As Integer = 0
        For i As Integer = 0 To 9
            Dim Cifra As Integer = AscW(PI(i)) - AscW("0"c)
            ' The digits in the even positions (2nd, 4th, ...) are doubled, less 9 above 9.
            If i Mod 2 = 1 Then
                Cifra *= 2
                If Cifra > 9 Then Cifra -= 9
            End If
            Somma += Cifra
        Next
        Return (10 - Somma Mod 10) Mod 10 = AscW(PI(10)) - AscW("0"c)
    End Function

    ''' <summary>
    ''' "F" when the day of birth carries the 40 added for women, "M" otherwise; "" when the code is
    ''' not a 16-character personal code.
    ''' </summary>
    Public Function SessoDaCodiceFiscale(ByVal CodiceFiscale As String) As String
        Dim Giorno As Integer = NumeroDaCodiceFiscale(CodiceFiscale, 9, 2)
        If Giorno < 0 Then Return ""
        Return If(Giorno > 40, "F", "M")
    End Function

    ''' <summary>
    ''' The birth date as dd/mm/yyyy; the two-digit year goes to this century unless that lies after
    ''' the model's year (AnnoModello). "" when the code holds no valid date.
    ''' </summary>
    Public Function DataNascitaDaCodiceFicale(ByVal CodiceFiscale As String) As String
        Dim Anno As Integer = NumeroDaCodiceFiscale(CodiceFiscale, 6, 2)
        Dim Giorno As Integer = NumeroDaCodiceFiscale(CodiceFiscale, 9, 2)
        If Anno < 0 OrElse Giorno < 0 Then Return ""
        Dim Mese As Integer = LettereMese.IndexOf(UCase(Trim(CodiceFiscale))(8)) + 1
        If Giorno > 40 Then Giorno -= 40
        Anno += 2000
        If Anno > AnnoModello Then Anno -= 100
        If Mese < 1 OrElse Giorno < 1 OrElse Giorno > Date.DaysInMonth(Anno, Mese) Then Return ""
        Return String.Format("{0:00}/{1:00}/{2:0000}", Giorno, Mese, Anno)
    End Function

    ''' <summary>
    ''' The town of _Comuni whose CodiceFiscale is the code's cadastral part (the letter and three
    ''' digits before the check character); "" when none is found.
    ''' </summary>
    Public Function ComuneNascitaDaCodiceFiscale(ByVal CodiceFiscale As String) As String
        Dim Numero As Integer = NumeroDaCodiceFiscale(CodiceFiscale, 12, 3)
        If Numero < 0 Then Return ""
        Dim CodiceComune As String = UCase(Trim(CodiceFiscale))(11) & Format(Numero, "000")

        ComuneNascitaDaCodiceFiscale = ""
        Dim Cmd As New ADODB.Command
        Dim Rs As New ADODB.Recordset
        Cmd.ActiveConnection = Base
        Cmd.CommandText = "SELECT Comune FROM _Comuni WHERE CodiceFiscale=?"
        Cmd.Parameters.Append(Cmd.CreateParameter("CodiceFiscale", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CodiceComune))
        Rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If Not Rs.EOF Then
            If Not IsDBNull(Rs.Fields("Comune").Value) Then ComuneNascitaDaCodiceFiscale = Rs.Fields("Comune").Value
        End If
        Rs.Close()
    End Function

    ' The number written in Lunghezza characters from position Inizio (0-based) of a 16-character
    ' code, omocodia letters read as digits; -1 when the code is not one or the part is no number.
    Private Function NumeroDaCodiceFiscale(ByVal CodiceFiscale As String, ByVal Inizio As Integer, ByVal Lunghezza As Integer) As Integer
        Dim CF As String = UCase(Trim(CodiceFiscale & ""))
        If CF.Length <> 16 Then Return -1
        Dim Numero As Integer = 0
        For Each c As Char In CF.Substring(Inizio, Lunghezza)
            Dim Cifra As Integer = If(c >= "0"c AndAlso c <= "9"c, AscW(c) - AscW("0"c), LettereOmocodia.IndexOf(c))
            If Cifra < 0 Then Return -1
            Numero = Numero * 10 + Cifra
        Next
        Return Numero
    End Function

End Module

Imports CU2015

' Regole dei controlli sul codice fiscale e sulla partita IVA (basFunzioni) e dati ricavati dal
' codice fiscale.
Public Class FunzioniTests

    ' Il carattere di controllo (tabelle dei pari e dei dispari, somma mod 26) decide
    <Fact>
    Public Sub CodiceFiscaleCarattereDiControllo()
        Assert.True(CheckCodFiscale("RSSMRA85T10A562S"))
        Assert.True(CheckCodFiscale(" rssmra85t10a562s "))
        Assert.False(CheckCodFiscale("RSSMRA85T10A562T"))
        Assert.False(CheckCodFiscale("RSSMRA85X10A562S"))
        Assert.False(CheckCodFiscale(""))
    End Sub

    ' Omocodia: le lettere LMNPQRSTUV al posto delle cifre valgono e si leggono come cifre
    <Fact>
    Public Sub CodiceFiscaleOmocodico()
        Assert.True(CheckCodFiscale("MRTMTT25D09F20RU"))
        Assert.False(CheckCodFiscale("MRTMTT25D09F20RZ"))
        Assert.Equal("09/04/1925", DataNascitaDaCodiceFicale("MRTMTT25D09F20RU"))
    End Sub

    ' Un codice di 11 cifre è una partita IVA: vale se ne ha la cifra di controllo
    <Fact>
    Public Sub CodiceNumericoEPartitaIVA()
        Assert.True(CheckCodFiscale("06363391001"))
        Assert.False(CheckCodFiscale("06363391002"))
        Assert.True(CheckPartitaIVA("01234567897", "IT"))
        Assert.False(CheckPartitaIVA("01234567890", "IT"))
        Assert.False(CheckPartitaIVA("1.234", "IT"))
    End Sub

    ' Sesso e data di nascita: il giorno delle donne porta 40 in più; anno secondo AnnoModello
    <Fact>
    Public Sub SessoEDataDalCodiceFiscale()
        Assert.Equal("F", SessoDaCodiceFiscale("BNCLRA90A41H501F"))
        Assert.Equal("01/01/1990", DataNascitaDaCodiceFicale("BNCLRA90A41H501F"))
        Assert.Equal("M", SessoDaCodiceFiscale("RSSMRA85T10A562S"))
        Assert.Equal("10/12/1985", DataNascitaDaCodiceFicale("RSSMRA85T10A562S"))
        Assert.Equal("", DataNascitaDaCodiceFicale("06363391001"))
    End Sub

    ' Il comune di nascita è quello di _Comuni con il codice catastale del codice fiscale (anche
    ' con le lettere dell'omocodia); "" se non c'è
    <Fact>
    Public Sub ComuneDalCodiceFiscale()
        DatabaseDiProva.NuovoDatabase()
        Assert.Equal("MILANO", ComuneNascitaDaCodiceFiscale("MRTMTT25D09F20RU"))
        Assert.Equal("", ComuneNascitaDaCodiceFiscale("RSSMRA85T10Z999S"))
    End Sub

    ' Provincia e codice catastale dal nome del comune, senza badare alle maiuscole come Jet; nel
    ' testo della query ogni apostrofo è raddoppiato, anche l'ultimo
    <Fact>
    Public Sub ProvinciaECodiceDalNomeDelComune()
        DatabaseDiProva.NuovoDatabase()
        Assert.Equal("TO", ProvinciaDaComune("Torino"))
        Assert.Equal("L219", CodiceComuneDaComune("Torino"))
        Assert.Equal("CANTU'' E FORLI''", FmtSQLPar("CANTU' E FORLI'"))
    End Sub

    ' Le versioni si confrontano per maggiore, poi minore, poi revisione, nei due sensi
    <Fact>
    Public Sub ConfrontoDelleVersioni()
        Assert.True(ControlloVersione(1, 2, 3, 1, 2, 4, True))
        Assert.True(ControlloVersione(1, 9, 9, 2, 0, 0, True))
        Assert.False(ControlloVersione(2, 0, 5, 1, 3, 0, True))
        Assert.False(ControlloVersione(1, 3, 0, 1, 2, 9, True))
        Assert.True(ControlloVersione(2, 1, 0, 2, 0, 9, False))
    End Sub

End Class

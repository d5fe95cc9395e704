Imports System.IO
Imports System.Reflection
Imports CU2015

' File telematico: "Crea File" di frmInvioTelematico (cmdTelematico.Click) e la sua rilettura con
' frmImportaFile. Le finestre modali (cartella, file da aprire, messaggi) le chiude un timer.
Public Class TelematicoTests

    Private Const CFAzienda As String = "01234567890"

    ' Righe scritte nel primo database: tabella, poi coppie colonna/valore
    Private ReadOnly Righe As New List(Of Object())
    ' Testi dei messaggi chiusi dal timer
    Private ReadOnly Messaggi As New List(Of String)

    ' Due modelli dello stesso sostituto: uno con il CT e un percipiente con un modulo G, uno
    ' sostitutivo con un percipiente con un modulo H -> file di record da 1898 caratteri con i
    ' conteggi giusti in Z, modelli inviati fuori elenco; frmImportaFile su un database vuoto li
    ' ricostruisce.
    <Fact>
    Public Sub FileTelematicoRilettoDaImportaFile()
        DatabaseDiProva.NuovoDatabase()
        Inserisci("AB_AZIENDE", "CodiceAz", "0", "CF", CFAzienda, "Persona", False, "RS", "ALFA COSTRUZIONI SRL", "COMUNE", "ROMA", "PR", "RM", "CAP", "00100",
                  "INDIRIZZO", "VIA GIUSEPPE GARIBALDI 10", "EMAIL", "info@alfa.it", "TEL_FAX", "061234567", "CODICEATTIVITA", "412000", "INTCF", "")
        Dim M1 As Integer = Inserisci("AB_FRONTESPIZIO", "CodiceAz", "0", "TIPOINVIO", "0", "NG", 1, "NH", 0, "CT", True, "FIRMA", True, "DATAFIRMA", "16/02/2015", "INVIATO", False)
        Inserisci("CT", "ID", M1, "CodiceAz", "0", "CELLULARE", "3331234567", "EMAIL", "certificazioni@alfacostruzioni.it", "FISCONLINE", True)
        Inserisci("D", "ID", M1, "PROGRESSIVO", 1, "CodiceAz", "0", "CF", "RSSMRA70A01H501U", "COGNOME", "ROSSI", "NOME", "MARIO", "SESSO", "M",
                  "DATANASCITA", "01/01/1970", "COMUNENASCITA", "ROMA", "PRNASCITA", "RM", "TIPOINVIO", "0", "QUADROG", True, "NMODULIG", 1)
        Inserisci("G1", "ID", M1, "PROGRESSIVO", 1, "MODULO", 1, "CodiceAz", "0", "CF", "RSSMRA70A01H501U", "DB001001", 25000.5, "DB001008", "01/01/2014", "DB001010", True)
        Inserisci("G2", "ID", M1, "PROGRESSIVO", 1, "MODULO", 1, "CodiceAz", "0", "CF", "RSSMRA70A01H501U", "DB001201", 1200.0)
        Dim M2 As Integer = Inserisci("AB_FRONTESPIZIO", "CodiceAz", "0", "TIPOINVIO", "1", "NG", 0, "NH", 1, "CT", False, "INVIATO", False,
                                      "PROTOCOLLO_SOST_ANN", "15021612345678901", "PROTOCOLLO", "000123")
        Inserisci("D", "ID", M2, "PROGRESSIVO", 1, "CodiceAz", "0", "CF", "VRDLGU80A01F205X", "COGNOME", "VERDI", "NOME", "LUIGI", "TIPOINVIO", "1",
                  "PROTOCOLLO_SOST_ANN", "15021612345678901", "PROTOCOLLO", "000123", "QUADROH", True, "NMODULIH", 1)
        Inserisci("H", "ID", M2, "PROGRESSIVO", 1, "MODULO", 1, "CodiceAz", "0", "CF", "VRDLGU80A01F205X", "AU001001", "A", "AU001004", 1500.0, "AU001008", 300.0)

        Dim Cartella As String = NuovaCartella()
        Dim F As New frmInvioTelematico
        Try
            F.Show()
            Dim Griglia = CType(F.Controls.Find("rptcListaModelli", True)(0), Janus.Windows.GridEX.GridEX)
            Assert.Equal(2, Griglia.RowCount)
            Spunta(Griglia, 0, 1)
            CreaFile(F, Cartella)
            ' I modelli inviati lasciano l'elenco finché non si spunta "Elenca modelli inviati"
            Assert.Equal(0, Griglia.RowCount)
            CType(F.Controls.Find("chkModelliInviati", True)(0), CheckBox).Checked = True
            Assert.Equal(2, Griglia.RowCount)
        Finally
            F.Hide()
            F.Dispose()
        End Try

        Dim Nome As String = Directory.GetFiles(Cartella).Single()
        Assert.Contains(Nome, Messaggi.Last())
        Dim Record As String() = File.ReadAllLines(Nome)
        Assert.All(Record, Sub(R) Assert.Equal(1898, R.Length))
        Assert.Equal("ABBCDDGHZ", String.Concat(Record.Select(Function(R) R(0)).OrderBy(Function(C) C)))
        ControllaCodaZ(Record)

        ' Con più di un record B frmImportaFile chiede la licenza multiaziendale, che qui manca:
        ' il file si rilegge un modello (record B) alla volta.
        DatabaseDiProva.NuovoDatabase()
        Dim Inizi = Enumerable.Range(0, Record.Length).Where(Function(i) Record(i)(0) = "B"c).Concat({Record.Length - 1}).ToList()
        For k = 0 To Inizi.Count - 2
            Dim Parte As String = Path.Combine(Cartella, "parte" & k & ".txt")
            File.WriteAllLines(Parte, {Record(0)}.Concat(Record.Skip(Inizi(k)).Take(Inizi(k + 1) - Inizi(k))).Concat({Record.Last()}))
            Importa(Parte)
        Next
        For Each R In Righe
            ControllaRiga(R)
        Next
        Directory.Delete(Cartella, True)
    End Sub

    ' Nessun modello spuntato: lo si dice e non si scrive nulla. Poi: un valore oltre 16 caratteri
    ' prosegue in campi dello stesso codice che iniziano con "+"; oltre 75 campi il modulo va in un
    ' altro record G con la stessa testa; i campi vuoti e a zero restano fuori. Riletto, è un modulo.
    <Fact>
    Public Sub CampiLunghiEModuloOltre75Campi()
        DatabaseDiProva.NuovoDatabase()
        Inserisci("AB_AZIENDE", "CodiceAz", "0", "CF", CFAzienda, "Persona", False, "RS", "ALFA SRL", "INTCF", "")
        Dim M1 As Integer = Inserisci("AB_FRONTESPIZIO", "CodiceAz", "0", "TIPOINVIO", "0", "NG", 1, "INVIATO", False)
        Inserisci("D", "ID", M1, "PROGRESSIVO", 1, "CodiceAz", "0", "CF", "RSSMRA70A01H501U", "COGNOME", "ROSSI", "ELOCALITA", "SAN PAOLO DELLE MISSIONI AMAZZONICHE", "TIPOINVIO", "0")
        ' Un modulo G1 con 80 importi diversi da zero
        Inserisci("G1", "ID", M1, "PROGRESSIVO", 1, "MODULO", 1, "CodiceAz", "0", "CF", "RSSMRA70A01H501U")
        Dim Importi As New Dictionary(Of String, Double)
        Dim Rs As New ADODB.Recordset
        Rs.Open("SELECT * FROM G1", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        For Each Campo As ADODB.Field In Rs.Fields
            If TypeOf Campo.Value Is Double AndAlso Importi.Count < 80 Then
                Importi.Add(Campo.Name, 101.5 + Importi.Count)
                Campo.Value = Importi(Campo.Name)
            End If
        Next
        Rs.Update()
        Rs.Close()

        Dim Cartella As String = NuovaCartella()
        Dim F As New frmInvioTelematico
        Try
            F.Show()
            Dim Griglia = CType(F.Controls.Find("rptcListaModelli", True)(0), Janus.Windows.GridEX.GridEX)
            CreaFile(F, Cartella)
            Assert.Equal("Non è stato selezionato nessun modello in elenco.", Messaggi.Single())
            Assert.Empty(Directory.GetFiles(Cartella))
            Spunta(Griglia, 0)
            CreaFile(F, Cartella)
        Finally
            F.Hide()
            F.Dispose()
        End Try

        Dim Nome As String = Directory.GetFiles(Cartella).Single()
        Dim Record As String() = File.ReadAllLines(Nome)
        Assert.All(Record, Sub(R) Assert.Equal(1898, R.Length))
        Assert.All(Record, Sub(R) Assert.Equal("A"c, R(1897)))
        Assert.Equal("ABDGGZ", String.Concat(Record.Select(Function(R) R(0))))
        ControllaCodaZ(Record)

        Dim CampiD = Campi(Record(2))
        Assert.Equal({"DA002041SAN PAOLO DELLE ", "DA002041+MISSIONI AMAZZO", "DA002041+NICHE          "}, CampiD.Where(Function(C) C.StartsWith("DA002041")).ToArray())
        Assert.Equal({"DA002001", "DA002002", "DA002041"}, CampiD.Select(Function(C) C.Substring(0, 8)).Distinct().ToArray())

        ' Il modulo G: 80 campi non a zero, 75 nel primo record e 5 nel secondo, stessa testa
        Assert.Equal(Record(3).Substring(0, 89), Record(4).Substring(0, 89))
        Assert.Equal(75, Campi(Record(3)).Count)
        Dim CampiG = Campi(Record(3)).Concat(Campi(Record(4))).ToList()
        Assert.Equal(Importi.Select(Function(I) I.Key & I.Value.ToString("0.00").PadLeft(16)), CampiG)

        ' Riletto, il modulo G in due record conta uno
        DatabaseDiProva.NuovoDatabase()
        Importa(Nome)
        Directory.Delete(Cartella, True)
        Rs.Open("SELECT NMODULIG FROM D", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        Assert.Equal(1, CInt(Rs.Fields("NMODULIG").Value))
        Rs.Close()
    End Sub

    ''' <summary>Scrive una riga con un Recordset (come fa il programma) e la tiene per il confronto; restituisce l'ID.</summary>
    Private Function Inserisci(ByVal Tabella As String, ByVal ParamArray Valori() As Object) As Integer
        Dim Rs As New ADODB.Recordset
        Rs.Open("SELECT * FROM " & Tabella & " WHERE 1=0", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.AddNew()
        For i = 0 To Valori.Length - 1 Step 2
            Rs.Fields(CStr(Valori(i))).Value = Valori(i + 1)
        Next
        Rs.Update()
        If Tabella <> "AB_AZIENDE" Then Inserisci = CInt(Rs.Fields("ID").Value)
        Rs.Close()
        If Tabella = "AB_FRONTESPIZIO" Then Valori = Valori.Concat({"ID", Inserisci}).ToArray()
        Righe.Add(New Object() {Tabella}.Concat(Valori).ToArray())
    End Function

    ''' <summary>La riga scritta nel primo database c'è, con gli stessi valori, nel secondo.</summary>
    Private Sub ControllaRiga(ByVal Riga As Object())
        Dim Cmd As New ADODB.Command
        Dim Dove As New List(Of String)
        Cmd.ActiveConnection = basModulo.Base
        For i = 1 To Riga.Length - 1 Step 2
            If {"CodiceAz", "ID", "PROGRESSIVO", "MODULO"}.Contains(CStr(Riga(i))) Then
                Dove.Add(Riga(i) & "=?")
                Cmd.Parameters.Append(Cmd.CreateParameter(CStr(Riga(i)), ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Riga(i + 1)))
            End If
        Next
        Cmd.CommandText = "SELECT * FROM " & Riga(0) & " WHERE " & String.Join(" AND ", Dove)
        Dim Rs As New ADODB.Recordset
        Rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        Assert.False(Rs.EOF, Cmd.CommandText)
        For i = 1 To Riga.Length - 1 Step 2
            Assert.Equal(Riga(0) & "." & Riga(i) & "=" & Convert.ToString(Riga(i + 1)), Riga(0) & "." & Riga(i) & "=" & Convert.ToString(Rs.Fields(CStr(Riga(i))).Value))
        Next
        Rs.Close()
    End Sub

    ''' <summary>Il record Z conta i record B, C, D, G e H del file.</summary>
    Private Shared Sub ControllaCodaZ(ByVal Record As String())
        For Each T In "BCDGH"
            Assert.Equal(T & Record.Count(Function(R) R(0) = T).ToString("000000000"), T & Record.Last().Substring(15 + 9 * "BCDGH".IndexOf(T), 9))
        Next
    End Sub

    ''' <summary>I campi non vuoti (24 caratteri) di un record C, D, G o H, dalla colonna 90.</summary>
    Private Shared Function Campi(ByVal Record As String) As List(Of String)
        Dim Elenco As New List(Of String)
        For i = 89 To 89 + 74 * 24 Step 24
            If Record.Substring(i, 24).Trim() <> "" Then Elenco.Add(Record.Substring(i, 24))
        Next
        Return Elenco
    End Function

    Private Shared Sub Spunta(ByVal Griglia As Janus.Windows.GridEX.GridEX, ByVal ParamArray Righe() As Integer)
        For Each i In Righe
            Griglia.Row = i
            Griglia.SelectedItems(0).GetRow().Cells(0).Value = True
        Next
    End Sub

    Private Shared Function NuovaCartella() As String
        Dim Cartella As String = Path.Combine(Path.GetTempPath(), "CU2015Telematico" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Cartella)
        Return Cartella
    End Function

    ''' <summary>"Crea File", con la cartella già indicata nella finestra di scelta.</summary>
    Private Sub CreaFile(ByVal F As frmInvioTelematico, ByVal Cartella As String)
        Dim Scelta = CType(GetType(frmInvioTelematico).GetProperty("FolderBrowserDialogFileTelematico", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F), FolderBrowserDialog)
        Scelta.SelectedPath = Cartella
        Using Rispondi(Nothing)
            CType(F.Controls.Find("cmdTelematico", True)(0), Button).PerformClick()
        End Using
    End Sub

    ''' <summary>frmImportaFile legge il file indicato nella finestra di apertura.</summary>
    Private Sub Importa(ByVal Nome As String)
        Dim F As New frmImportaFile
        Using Rispondi(Nome)
            GetType(frmImportaFile).GetMethod("Importa", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F, Nothing)
        End Using
        Assert.Equal("Importazione file terminata.", Messaggi.Last())
    End Sub

    ''' <summary>
    ''' Un timer che conferma la finestra modale aperta: nella scelta del file scrive il nome, dei
    ''' messaggi tiene il testo.
    ''' </summary>
    Private Function Rispondi(ByVal NomeFile As String) As Timer
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If Not F.Modal Then Continue For
                                   Dim Testo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   If Testo IsNot Nothing Then Messaggi.Add(CStr(Testo.GetValue(F)))
                                   Dim Nome = Controlli(F).OfType(Of ComboBox).FirstOrDefault(Function(C) C.GetType() Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown)
                                   If Nome IsNot Nothing Then Nome.Text = NomeFile
                                   If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else F.Close()
                                   Exit For
                               Next
                           End Sub
        T.Start()
        Return T
    End Function

    Private Shared Function Controlli(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(X) {X}.Concat(Controlli(X)))
    End Function

End Class

' Fills nine numbered PDF templates with company, employee and per-module data read through ADO,
' then merges the resulting pages into one PDF. IniziaStampa opens the shared connection and
' checks the templates. It reads the company and cover-sheet rows, then walks table D employee by
' employee, with nested G1, G2 and H rows, calling one CreaFoglio routine per page. Each routine
' opens its template, writes text at fixed coordinates and passes the page to SalvaFile, which
' saves it under a timestamped name in TEMP and queues the path in the frmLista list.
' StampaDefinitivamente must run afterwards to join the queued files in list order. When the Prova
' flag is set, every value is replaced by "X" to show where each box is printed.
Imports ADODB
Imports DllStampaModello.BasCostanti
Imports System.IO
Imports System.Data.OleDb
''' <summary>
''' Most fields carry state from IniziaStampa to StampaDefinitivamente and to the page routines, so
''' one instance handles one run at a time: queued page paths, the company values, the employee CF
''' boxes, the signatures and the progress counter.
''' </summary>
Public Class clsStampaModello

    ''' <summary>
    ''' Holds the merged document. Only StampaDefinitivamente builds it, by opening the first queued
    ''' page and appending the others. IniziaStampa sets it back to Nothing at the start of each
    ''' run.
    ''' </summary>
    Private PDFPrincipale As PDFCreatorPilotLib.PDFDocument4 = Nothing
    Private IDs As String = ""
    ''' <summary>
    ''' Read once, when the instance is created. SalvaFile writes every intermediate page into this
    ''' folder, and nothing in this class deletes those files afterwards.
    ''' </summary>
    Private StrTmp As String = System.Environment.GetEnvironmentVariable("TEMP")
    ''' <summary>
    ''' Template folder taken from IniziaStampa's Path argument. Each CreaFoglio routine appends
    ''' "\n.pdf" to it, with n from 1 to 9 matching the routine's number.
    ''' </summary>
    Private PathModelli As String = ""
    ''' <summary>
    ''' Its list view is the page queue. SalvaFile adds one item per saved page, with the file path
    ''' as the item text. StampaDefinitivamente reads the items in order, then closes this form and
    ''' replaces it with a new empty one.
    ''' </summary>
    Private FrmL As New frmLista
    ''' <summary>
    ''' Company CF split into one character per slot. Only slots 1 to 16 are filled and drawn, one
    ''' box each, by CreaFoglio1 and CreaFoglio2. Slot 0 stays unused.
    ''' </summary>
    Private CFAZ(16) As String
    ''' <summary>
    ''' Current employee's CF, one character per slot from 1 to 16. It is refilled for every D row
    ''' and read by CreaFoglio9, which receives it as its argument.
    ''' </summary>
    Private CFSPEZZATO(16) As String
    ''' <summary>
    ''' The company values below are read once per run from AB_AZIENDE and copied into the
    ''' cover-sheet and page 3 arrays, so they repeat unchanged for every employee.
    ''' </summary>
    Private CFAZINTERO As String
    Private DENOMINAZIONEAZ As String
    Private NOMEAZ As String
    Private TELAZ As String
    Private EMAILAZ As String
    ''' <summary>
    ''' Intermediary CF. When it is blank after trimming, the commitment-type slot Frontespizio(18)
    ''' stays empty on page 1.
    ''' </summary>
    Private CFINTERMEDIARIO As String
    ''' <summary>
    ''' Either empty or a clause such as " AND PROGRESSIVO=7 " that is appended to the D query. When
    ''' it is non-empty, CreaFoglio1 and CreaFoglio2 return without drawing, so a single-employee
    ''' run has no pages 1 and 2.
    ''' </summary>
    Private FiltroSingoloprogessivo As String = ""
    ''' <summary>
    ''' Progress counter shown in frmProg's title. SalvaFile adds one per saved page.
    ''' StampaDefinitivamente resets it to 0 and then counts appended pages.
    ''' </summary>
    Private Pagine As Long = 0
    ''' <summary>
    ''' Progress window. IniziaStampa creates and shows a new one on every non-test run, because
    ''' StampaDefinitivamente closes and disposes it after the merge.
    ''' </summary>
    Private frmProg As New frmProgresso

    ''' <summary>
    ''' Signature texts from AB_FRONTESPIZIO, set to empty when the column is DBNull. CreaFoglio1
    ''' draws FIRMA and FIRMAINT, and CreaFoglio3 draws FIRMA on every employee page.
    ''' </summary>
    Private FIRMA As String = ""
    Private FIRMAINT As String = ""
    ''' <summary>
    ''' Returns True only when 1.pdf to 9.pdf all exist in Pathm. Exit Function at the first missing
    ''' file returns the Boolean default, False, and skips the later checks. For example, if 4.pdf
    ''' is absent, 5.pdf to 9.pdf are never tested.
    ''' </summary>
    Private Function ControllaEsistenzaModelli(ByVal Pathm As String) As Boolean
        Dim Esistenza As Boolean = File.Exists(Pathm & "\1.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\2.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\3.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\4.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\5.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\6.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\7.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\8.pdf")
        If Not Esistenza Then
            Exit Function
        End If
        Esistenza = File.Exists(Pathm & "\9.pdf")
        If Not Esistenza Then
            Exit Function
        End If

        Return Esistenza
    End Function

    ''' <summary>
    ''' Builds every page and queues it for StampaDefinitivamente. Idc is parsed with Val then CLng,
    ''' so "12abc" becomes 12 and non-numeric text becomes 0. Progressivo 0 selects all employees.
    ''' CampoDOrdinamento is an ORDER BY list of D columns, and CampoOrdinamentoDaStampare, when not
    ''' empty, keeps only rows where that column equals it. P852 adds pages 8 and 9 per employee.
    ''' The result reflects only the template check.
    ''' </summary>
    Public Function IniziaStampa(ByVal Path As String, ByVal Idc As String, ByVal ConnnessioneVista As String, ByVal CodiceAzienda As String, ByVal Progressivo As Long, ByVal CampoDOrdinamento As String, ByVal CampoOrdinamentoDaStampare As String, ByVal P852 As Boolean) As Boolean
        ' Starts as True and only the template check can set it False. An exception thrown before
        ' that check, for instance while opening the database, therefore still leads to a True
        ' return.
        Dim Esistenza As Boolean = True
        Try
            ' Each array is sized to the highest slot its CreaFoglio routine reads. Slot numbers
            ' match the drawing code rather than being packed: Foglio5 uses only slots 200 to 413,
            ' and Foglio4 leaves many slots unused.
            Dim Frontespizio(22) As String
            Dim Frontespizio2(9) As String
            Dim FRONTESPIZIO3(37) As String
            Dim Foglio4(192) As String
            Dim Foglio5(413) As String
            Dim Foglio6(67) As String
            Dim Foglio7(41) As String
            Dim Foglio8(23) As String
            ' Characters of the company's RCFRS value, one per slot from 1. CreaFoglio1 draws only
            ' its first eleven slots.
            Dim RCFSPEZZATO(16) As String
            ' All-empty CF boxes, used to draw page 2 with blank CF boxes when table CT has no row
            ' for this ID and company.
            Dim ArrayCFAzVuoto(16) As String
            Dim RCF As String = ""
            Dim RCODICECARICA As String = ""
            Dim RRCOGNOMEAZ As String = ""
            Dim RRNOMEAZ As String = ""
            Dim COMUNEAZ As String = ""
            Dim PRAZ As String = ""
            Dim CAPAZ As String = ""
            Dim INDAZ As String = ""
            Dim CODICEATTIVITA As String = ""
            Dim CODICESEDE As String = ""
            Dim DATAIMPEGNO As String = ""
            ' ADORecordset walks the employees in D. ADORecordsetDE holds G1 rows and is later
            ' reused for H rows. ADORecordsetRT holds the G2 rows of one module.
            Dim ADORecordset As New Recordset
            Dim ADORecordsetDE As New Recordset
            Dim ADORecordsetRT As New Recordset

            Dim FILTROS As String

            ' Empties the page queue, so any pages from an earlier run that were never merged are
            ' dropped before new ones are added.
            FrmL.lstvLista.Items.Clear()

            ' Test mode is switched on when a file named CU2015.sln sits in the application's
            ' startup folder. Nothing in this class sets Prova back to False.
            If File.Exists(Application.StartupPath & "\CU2015.sln") Then
                Prova = True
            End If


            PDFPrincipale = Nothing

            PathModelli = Path
            IDs = Idc
            ' Opens the shared Base connection. Every query below and the column check in CampiDiD
            ' use it, and it is closed again at the end of the run or in the Catch.
            ApriDataBase(ConnnessioneVista)
            ' The templates are checked only after the connection is opened. When any file is
            ' missing, nothing is drawn, but the connection is still closed below.
            Esistenza = ControllaEsistenzaModelli(Path)
            If Esistenza Then

                For SS = 0 To 16 Step 1
                    ArrayCFAzVuoto(SS) = ""
                Next


                ' Progressivo 7 gives the clause " AND PROGRESSIVO=7 ". This clause also turns off
                ' pages 1 and 2, through the checks in CreaFoglio1 and CreaFoglio2.
                If Progressivo <> 0 Then
                    FiltroSingoloprogessivo = " AND PROGRESSIVO=" & Progressivo & " "
                Else
                    FiltroSingoloprogessivo = ""
                End If

                Cursor.Current = Cursors.WaitCursor
                ' Test branch: no table is read. Every value becomes X, and each template is drawn
                ' exactly once, including pages 8 and 9 regardless of P852, so the position of
                ' each box can be checked on paper.
                If Prova Then
                    CFAZINTERO = "XXXXXXXXXXXXXXXX"
                    'tratteggio
                    For I = 1 To 16 Step 1
                        CFAZ(I) = "X"
                    Next
                    DENOMINAZIONEAZ = "XXXXXXXXXXXXXXX"
                    NOMEAZ = "XXXXXXXXXXXXXXX"
                    TELAZ = "XXXXXXXXXXXXXXX"
                    EMAILAZ = "XXXXXXXXXXXXXXX"
                    For I = 1 To 16 Step 1
                        RCFSPEZZATO(I) = "X"
                    Next
                    RCF = "XXXXXXXXXXXXXXXX"
                    RCODICECARICA = "XXXXXX"
                    RRCOGNOMEAZ = "XXXXXXXXXXXXXXX"
                    RRNOMEAZ = "XXXXXXXXXXXXXXX"
                    CFINTERMEDIARIO = "XXXXXXXXXXXXXXXX"
                    COMUNEAZ = "XXXXXXXXXXXXXXXX"
                    PRAZ = "XX"
                    CAPAZ = "XXXXX"
                    INDAZ = "XXXXXXXXXXXXXXXX"
                    CODICEATTIVITA = "XXX"
                    CODICESEDE = "XXX"

                    'AZ
                    SvuotaCampi(Frontespizio, 0, 22)
                    CreaFoglio1(Frontespizio, CFAZ, RCFSPEZZATO)
                    SvuotaCampi(Frontespizio2, 0, 9)
                    CreaFoglio2(Frontespizio2, CFAZ)
                    SvuotaCampi(FRONTESPIZIO3, 0, 37)
                    CreaFoglio3(FRONTESPIZIO3)
                    SvuotaCampi(Foglio4, 0, 192)
                    ' Passing "XX" as MODULO makes the two-character branch in CreaFoglio4 print
                    ' an X in both module-number boxes in the header.
                    CreaFoglio4(Foglio4, "XX", "XX")
                    SvuotaCampi(Foglio5, 0, 413)
                    SvuotaCampi(Foglio6, 0, 67)
                    CreaFoglio5(Foglio5, Foglio6, "XX", "XX")
                    SvuotaCampi(Foglio7, 0, 46)
                    CreaFoglio6(Foglio7, "XX", "XX")
                    SvuotaCampi(Foglio8, 0, 23)
                    CreaFoglio7(Foglio8, "XX", "XX")
                    CreaFoglio8(FRONTESPIZIO3)
                    For CFT = 1 To 16 Step 1
                        CFSPEZZATO(CFT) = "X"
                    Next
                    CreaFoglio9(CFSPEZZATO)
                Else
                    ' A new form is needed on each real run, because the previous one was disposed
                    ' at the end of StampaDefinitivamente.
                    frmProg = New frmProgresso
                    frmProg.Show()

                    ADORecordset = New Recordset
                    ' ValoreSql doubles any single quote in the company code before it is placed
                    ' between quotes in the SQL. When no company row matches, none of the company
                    ' values are assigned here.
                    ADORecordset.Open("SELECT * FROM AB_AZIENDE WHERE CodiceAz='" & ValoreSql(CodiceAzienda) & "'", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                    If Not ADORecordset.EOF Then
                        CFAZINTERO = ADORecordset.Fields("CF").Value


                        ' Each character of CF goes to the slot with the same position. An
                        ' 11-character value fills slots 1 to 11 and leaves slots 12 to 16
                        ' untouched here. The arrays end at slot 16, so longer values do not fit.
                        If Len(ADORecordset.Fields("CF").Value) > 0 Then
                            For I = 1 To Len(ADORecordset.Fields("CF").Value) Step 1
                                CFAZ(I) = Mid(ADORecordset.Fields("CF").Value, I, 1)
                            Next
                        End If

                        ' For a natural person, the surname goes into the denomination and the
                        ' first name into NOMEAZ. Otherwise the company name (RS) is used and the
                        ' first name is left empty.
                        If ADORecordset.Fields("PERSONA").Value = True Then
                            DENOMINAZIONEAZ = ADORecordset.Fields("COGNOME").Value
                            NOMEAZ = ADORecordset.Fields("NOME").Value
                        Else
                            DENOMINAZIONEAZ = ADORecordset.Fields("RS").Value
                            NOMEAZ = ""
                        End If
                        TELAZ = ADORecordset.Fields("TEL_FAX").Value
                        EMAILAZ = ADORecordset.Fields("EMAIL").Value


                        ' Splits RCFRS into RCFSPEZZATO in the same way as the company CF.
                        ' CreaFoglio1 prints only the first eleven characters.
                        If Len(ADORecordset.Fields("RCFRS").Value) > 0 Then
                            For I = 1 To Len(ADORecordset.Fields("RCFRS").Value) Step 1
                                RCFSPEZZATO(I) = Mid(ADORecordset.Fields("RCFRS").Value, I, 1)
                            Next
                        End If

                        RCF = ADORecordset.Fields("RCF").Value
                        RCODICECARICA = ADORecordset.Fields("RCODICECARICA").Value
                        RRCOGNOMEAZ = ADORecordset.Fields("RCOGNOME").Value
                        RRNOMEAZ = ADORecordset.Fields("RNOME").Value
                        CFINTERMEDIARIO = ADORecordset.Fields("INTCF").Value
                        COMUNEAZ = ADORecordset.Fields("COMUNE").Value
                        PRAZ = ADORecordset.Fields("PR").Value
                        CAPAZ = ADORecordset.Fields("CAP").Value
                        INDAZ = ADORecordset.Fields("INDIRIZZO").Value
                        CODICEATTIVITA = ADORecordset.Fields("CODICEATTIVITA").Value
                        CODICESEDE = ADORecordset.Fields("CODICESEDE").Value
                    End If

                    ADORecordset.Close()
                    ADORecordset = Nothing

                    ADORecordset = New Recordset
                    ' Val stops at the first character that is not part of a number, and CLng
                    ' makes the result an integer. The ID is therefore always a plain number in
                    ' the SQL and is not quoted.
                    ADORecordset.Open("SELECT * FROM AB_FRONTESPIZIO WHERE ID=" & CLng(Val(Idc)) & "  AND CodiceAz='" & ValoreSql(CodiceAzienda) & "'", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

                    If Not ADORecordset.EOF Then
                        ' Clearing happens only when the row exists. Without a row,
                        ' Frontespizio(3) stays Nothing, its length is 0, and CreaFoglio1 skips
                        ' page 1.
                        SvuotaCampi(Frontespizio, 0, 22)
                        Frontespizio(1) = ""
                        Frontespizio(2) = ""
                        ' Send type "1" marks the second box and "2" marks the first. CreaFoglio1
                        ' draws slot 1 at x=180 and slot 2 at x=360. Any other value leaves both
                        ' boxes blank.
                        Select Case ADORecordset.Fields("TIPOINVIO").Value
                            Case "1"
                                Frontespizio(1) = ""
                                Frontespizio(2) = "X"
                            Case "2"
                                Frontespizio(1) = "X"
                                Frontespizio(2) = ""
                        End Select
                        Frontespizio(3) = CFAZINTERO
                        Frontespizio(4) = DENOMINAZIONEAZ
                        Frontespizio(5) = NOMEAZ
                        Frontespizio(6) = TELAZ
                        Frontespizio(7) = EMAILAZ
                        Frontespizio(8) = RCF
                        Frontespizio(9) = RCODICECARICA
                        Frontespizio(10) = ""
                        Frontespizio(11) = RRCOGNOMEAZ
                        Frontespizio(12) = RRNOMEAZ
                        ' NG and NH are printed as text. The CT value in slot 15 is printed by
                        ' CreaFoglio1 as a single X when it is "X" or converts to True.
                        Frontespizio(13) = ADORecordset.Fields("NG").Value
                        Frontespizio(14) = ADORecordset.Fields("NH").Value
                        Frontespizio(15) = ADORecordset.Fields("CT").Value
                        Frontespizio(16) = ""
                        Frontespizio(17) = CFINTERMEDIARIO
                        Frontespizio(18) = ""
                        ' The commitment type is shown only when an intermediary CF is present.
                        ' Otherwise slot 18 keeps the empty string set just above.
                        If Trim(CFINTERMEDIARIO) <> "" Then
                            Frontespizio(18) = ADORecordset.Fields("TIPO_IMPEGNO").Value
                        End If

                        Frontespizio(19) = ""
                        Frontespizio(20) = ""
                        Frontespizio(21) = ""
                        ' Only values that parse as dates are split. The "00" format pads day and
                        ' month, so day 5 prints as "05", while the year keeps all its digits.
                        ' Anything else leaves the three boxes empty.
                        If Len(ADORecordset.Fields("DATAIMPEGNO").Value) > 0 Then
                            If IsDate(ADORecordset.Fields("DATAIMPEGNO").Value) Then
                                Frontespizio(19) = Format(CDate(ADORecordset.Fields("DATAIMPEGNO").Value).Day, "00")
                                Frontespizio(20) = Format(CDate(ADORecordset.Fields("DATAIMPEGNO").Value).Month, "00")
                                Frontespizio(21) = CDate(ADORecordset.Fields("DATAIMPEGNO").Value).Year
                            End If
                        End If

                        ' This variable receives DATAFIRMA, not DATAIMPEGNO. Each employee's page
                        ' 3 later splits it into slots 35 to 37.
                        DATAIMPEGNO = ADORecordset.Fields("DATAFIRMA").Value


                        If Not IsDBNull(ADORecordset.Fields("FIRMASTINT").Value) Then
                            FIRMAINT = ADORecordset.Fields("FIRMASTINT").Value
                        Else
                            FIRMAINT = ""
                        End If

                        If Not IsDBNull(ADORecordset.Fields("FIRMAST").Value) Then
                            FIRMA = ADORecordset.Fields("FIRMAST").Value
                        Else
                            FIRMA = ""
                        End If


                    End If

                    ADORecordset.Close()
                    ADORecordset = Nothing

                    'AZ
                    CreaFoglio1(Frontespizio, CFAZ, RCFSPEZZATO)
                    Cursor.Current = Cursors.WaitCursor

                    ADORecordset = New Recordset
                    ' Row for page 2. With a row, its contact details and the company CF are
                    ' drawn. Without one, page 2 is drawn with the empty CF array, and
                    ' Frontespizio2 is never cleared on that path.
                    ADORecordset.Open("SELECT * FROM CT WHERE ID=" & CLng(Val(Idc)) & "  AND CodiceAz='" & ValoreSql(CodiceAzienda) & "'", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                    If Not ADORecordset.EOF Then
                        SvuotaCampi(Frontespizio2, 0, 9)
                        Frontespizio2(1) = ADORecordset.Fields("CELLULARE").Value
                        Frontespizio2(2) = ADORecordset.Fields("EMAIL").Value
                        Frontespizio2(3) = ""
                        ' The FISCONLINE flag is stored as an X mark rather than the Boolean text.
                        If ADORecordset.Fields("FISCONLINE").Value = True Then Frontespizio2(3) = "X"
                        Frontespizio2(4) = ADORecordset.Fields("CODSEDEENTRATEL").Value
                        Frontespizio2(5) = ADORecordset.Fields("INTCF").Value
                        Frontespizio2(6) = ADORecordset.Fields("INTCODSEDEENTRATEL").Value
                        Frontespizio2(7) = ADORecordset.Fields("INTCELLULARE").Value
                        Frontespizio2(8) = ADORecordset.Fields("INTEMAIL").Value

                        CreaFoglio2(Frontespizio2, CFAZ)
                    Else
                        CreaFoglio2(Frontespizio2, ArrayCFAzVuoto)
                    End If

                    ADORecordset.Close()
                    ADORecordset = Nothing

                    ' The employee CF boxes are cleared before the loop and again for each
                    ' employee, so a shorter CF leaves no characters from the previous one.
                    For I = 1 To 16 Step 1
                        CFSPEZZATO(I) = ""
                    Next

                    ' The employee query starts here. From this point each D row produces its own
                    ' group of pages, in the order the query returns them.
                    Cursor.Current = Cursors.WaitCursor
                    ADORecordset = New Recordset
                    FILTROS = ""

                    ' CampoDOrdinamento is placed unescaped into ORDER BY and into the left side
                    ' of the filter, so it must name only columns of D. An empty or unknown name
                    ' throws, and the Catch below shows the message after pages 1 and 2 have
                    ' already been queued.
                    If Not CampiDiD(CampoDOrdinamento) Then
                        Throw New ArgumentException("Campo di ordinamento non valido: " & CampoDOrdinamento)
                    End If

                    ' Only the value is escaped. Sort field COGNOME with value ABC gives " AND
                    ' COGNOME='ABC'". An empty value adds no filter.
                    If CampoOrdinamentoDaStampare <> "" Then
                        FILTROS = " AND " & CampoDOrdinamento & "='" & ValoreSql(CampoOrdinamentoDaStampare) & "'"
                    End If

                    ' Conditions are appended in this order: ID, company, the optional single
                    ' progressivo, the optional field filter, then ORDER BY. The ORDER BY decides
                    ' the order of employees in the merged PDF.
                    ADORecordset.Open("SELECT * FROM D WHERE ID=" & CLng(Val(Idc)) & "  AND CodiceAz='" & ValoreSql(CodiceAzienda) & "'" & FiltroSingoloprogessivo & FILTROS & " ORDER BY " & CampoDOrdinamento & "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

                    ' Per employee, pages are queued in this order: page 3; then, for each G1
                    ' module, page 4 followed by pages 5 and 6 for each matching G2 row; then page
                    ' 7 for each H row; and last, pages 8 and 9 when P852 is set.
                    Do While Not ADORecordset.EOF


                        'DATORIALE

                        'FRONTESPIZIO3
                        SvuotaCampi(FRONTESPIZIO3, 0, 37)
                        ' The top box of page 3 always gets the fixed text "2014", whatever the
                        ' data. SvuotaCampi runs first so no slot keeps a value from the previous
                        ' employee.
                        FRONTESPIZIO3(0) = "2014"
                        FRONTESPIZIO3(1) = CFAZINTERO
                        FRONTESPIZIO3(2) = DENOMINAZIONEAZ
                        FRONTESPIZIO3(3) = NOMEAZ
                        FRONTESPIZIO3(4) = COMUNEAZ
                        FRONTESPIZIO3(5) = PRAZ
                        FRONTESPIZIO3(6) = CAPAZ
                        FRONTESPIZIO3(7) = INDAZ
                        FRONTESPIZIO3(8) = TELAZ
                        FRONTESPIZIO3(9) = EMAILAZ
                        FRONTESPIZIO3(10) = CODICEATTIVITA
                        FRONTESPIZIO3(11) = CODICESEDE

                        ' The whole CF goes to slot 12 for pages 3 and 8. The split copy in
                        ' CFSPEZZATO is used by CreaFoglio9.
                        FRONTESPIZIO3(12) = ADORecordset.Fields("CF").Value
                        For I = 1 To 16 Step 1
                            CFSPEZZATO(I) = ""
                        Next
                        If Len(ADORecordset.Fields("CF").Value) > 0 Then
                            For I = 1 To Len(ADORecordset.Fields("CF").Value) Step 1
                                CFSPEZZATO(I) = Mid(ADORecordset.Fields("CF").Value, I, 1)
                            Next
                        End If

                        FRONTESPIZIO3(13) = ADORecordset.Fields("COGNOME").Value
                        FRONTESPIZIO3(14) = ADORecordset.Fields("NOME").Value
                        FRONTESPIZIO3(15) = ADORecordset.Fields("SESSO").Value
                        FRONTESPIZIO3(16) = ""
                        FRONTESPIZIO3(17) = ""
                        FRONTESPIZIO3(18) = ""

                        ' Same split as the commitment date: padded day and month, full year. If
                        ' the value is not a date, slots 16 to 18 stay empty.
                        If Len(ADORecordset.Fields("DATANASCITA").Value) > 0 Then
                            If IsDate(ADORecordset.Fields("DATANASCITA").Value) Then
                                FRONTESPIZIO3(16) = Format(CDate(ADORecordset.Fields("DATANASCITA").Value).Day, "00")
                                FRONTESPIZIO3(17) = Format(CDate(ADORecordset.Fields("DATANASCITA").Value).Month, "00")
                                FRONTESPIZIO3(18) = CDate(ADORecordset.Fields("DATANASCITA").Value).Year
                            End If
                        End If

                        FRONTESPIZIO3(19) = ADORecordset.Fields("COMUNENASCITA").Value
                        FRONTESPIZIO3(20) = ADORecordset.Fields("PRNASCITA").Value
                        FRONTESPIZIO3(21) = ADORecordset.Fields("CATECORIEPARTICOLARI").Value
                        FRONTESPIZIO3(22) = ADORecordset.Fields("EVENTIECCEZ").Value
                        FRONTESPIZIO3(23) = ADORecordset.Fields("CASIDIESCLUSIONE").Value
                        FRONTESPIZIO3(24) = ADORecordset.Fields("COMUNE2014").Value
                        FRONTESPIZIO3(25) = ADORecordset.Fields("PR2014").Value
                        FRONTESPIZIO3(26) = ADORecordset.Fields("CODICECOMUNE2014").Value
                        FRONTESPIZIO3(27) = ADORecordset.Fields("COMUNE2015").Value
                        FRONTESPIZIO3(28) = ADORecordset.Fields("PR2015").Value
                        FRONTESPIZIO3(29) = ADORecordset.Fields("CODICECOMUNE2015").Value
                        FRONTESPIZIO3(30) = ADORecordset.Fields("RCF").Value
                        FRONTESPIZIO3(31) = ADORecordset.Fields("ECF").Value
                        FRONTESPIZIO3(32) = ADORecordset.Fields("ELOCALITA").Value
                        FRONTESPIZIO3(33) = ADORecordset.Fields("EINDIRIZZO").Value
                        FRONTESPIZIO3(34) = ADORecordset.Fields("ECODICESTATO").Value
                        FRONTESPIZIO3(35) = ""
                        FRONTESPIZIO3(36) = ""
                        FRONTESPIZIO3(37) = ""
                        ' The signature date read from AB_FRONTESPIZIO is the same for every
                        ' employee. It is checked with IsDate again for each employee.
                        If Len(DATAIMPEGNO) > 0 Then
                            If IsDate(DATAIMPEGNO) Then
                                FRONTESPIZIO3(35) = Format(CDate(DATAIMPEGNO).Day, "00")
                                FRONTESPIZIO3(36) = Format(CDate(DATAIMPEGNO).Month, "00")
                                FRONTESPIZIO3(37) = CDate(DATAIMPEGNO).Year
                            End If
                        End If

                        ' Unlike pages 1 and 2, page 3 has no early exit, so it is drawn for every
                        ' employee, including in single-progressivo runs.
                        CreaFoglio3(FRONTESPIZIO3)


                        ADORecordsetDE = New Recordset
                        ' One page 4 per G1 row of this employee, ordered by MODULO. PROGRESSIVO
                        ' is inserted unquoted from the D row.
                        ADORecordsetDE.Open("SELECT * FROM G1 WHERE ID=" & CLng(Val(Idc)) & " AND CodiceAz='" & ValoreSql(CodiceAzienda) & "' AND PROGRESSIVO=" & ADORecordset.Fields("PROGRESSIVO").Value & " ORDER BY MODULO", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

                        Do While Not ADORecordsetDE.EOF
                            SvuotaCampi(Foglio4, 0, 192)
                            ' Each module page repeats the employee CF from the outer D row in its
                            ' header.
                            Foglio4(0) = ADORecordset.Fields("CF").Value
                            ' Field names are always eight characters long. For example, "DB00100"
                            ' & 5 gives "DB001005".
                            For I = 1 To 9 Step 1
                                Foglio4(I) = ADORecordsetDE.Fields("DB00100" & I.ToString).Value
                            Next

                            ' "DB0010" & 12 gives "DB001012". The numbers in the empty Case are
                            ' exactly the slots that CreaFoglio4 never draws, so those columns are
                            ' not read. A new box needs its number removed from this list and a
                            ' matching draw call.
                            For I = 10 To 82 Step 1
                                Select Case I
                                    Case 13, 14, 15, 18, 22, 25, 26, 27, 28, 29, 30, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 59, 60, 69, 70
                                    Case Else
                                        Foglio4(I) = ADORecordsetDE.Fields("DB0010" & I.ToString).Value
                                End Select
                            Next

                            ' For three-digit slots, "DB001" & 101 gives "DB001101". Only the
                            ' ranges listed below, plus slots 184, 186, 191 and 192, are read.
                            For I = 101 To 121 Step 1
                                Foglio4(I) = ADORecordsetDE.Fields("DB001" & I.ToString).Value
                            Next

                            For I = 141 To 153 Step 1
                                Foglio4(I) = ADORecordsetDE.Fields("DB001" & I.ToString).Value
                            Next

                            For I = 161 To 164 Step 1
                                Foglio4(I) = ADORecordsetDE.Fields("DB001" & I.ToString).Value
                            Next

                            ' A true flag becomes an X mark. A false flag leaves slot 166 as the
                            ' empty string set by SvuotaCampi.
                            If ADORecordsetDE.Fields("DB001166").Value Then
                                Foglio4(166) = "X"
                            End If

                            For I = 171 To 175 Step 1
                                Foglio4(I) = ADORecordsetDE.Fields("DB001" & I.ToString).Value
                            Next

                            Foglio4(184) = ADORecordsetDE.Fields("DB001184").Value
                            Foglio4(186) = ADORecordsetDE.Fields("DB001186").Value
                            Foglio4(191) = ADORecordsetDE.Fields("DB001191").Value
                            Foglio4(192) = ADORecordsetDE.Fields("DB001192").Value

                            ' Only MODULO affects the drawing: its one or two digits go into the
                            ' header boxes.
                            CreaFoglio4(Foglio4, ADORecordsetDE.Fields("PROGRESSIVO").Value, ADORecordsetDE.Fields("MODULO").Value)

                            ADORecordsetRT = New Recordset
                            ' G2 rows for the same employee and module. MODULO is inserted without
                            ' quotes, as a number.
                            ADORecordsetRT.Open("SELECT * FROM G2 WHERE ID=" & CLng(Val(Idc)) & " AND CodiceAz='" & ValoreSql(CodiceAzienda) & "' AND PROGRESSIVO=" & ADORecordset.Fields("PROGRESSIVO").Value & " AND MODULO=" & ADORecordsetDE.Fields("MODULO").Value & "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                            Do While Not ADORecordsetRT.EOF
                                SvuotaCampi(Foglio5, 0, 413)
                                ' Page 5 uses slots 200 and above, so the CF goes into slot 200,
                                ' not slot 0.
                                Foglio5(200) = ADORecordset.Fields("CF").Value
                                For I = 201 To 205 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 221 To 223 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 241 To 246 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 261 To 264 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 301 To 305 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 308 To 317 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 323 To 324 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                ' Flag field turned into an X mark in slot 326.
                                If ADORecordsetRT.Fields("DB001326").Value Then
                                    Foglio5(326) = "X"
                                End If

                                For I = 327 To 331 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                For I = 401 To 413 Step 1
                                    Foglio5(I) = ADORecordsetRT.Fields("DB001" & I.ToString).Value
                                Next

                                ' Foglio6 feeds the grid on page 5. Slots 1 to 3 come from DB801.
                                ' DB802 fills slots 4 to 10. Each block DB80k from k=3 to 9 fills
                                ' eight slots starting at 11+8(k-3), so DB805 fills slots 27 to
                                ' 34.
                                SvuotaCampi(Foglio6, 0, 67)

                                ' A true flag stores the text "True". CreaFoglio5 later turns this
                                ' into X. A false flag leaves the slot empty.
                                If ADORecordsetRT.Fields("DB801001").Value = True Then
                                    Foglio6(1) = ADORecordsetRT.Fields("DB801001").Value
                                End If
                                Foglio6(2) = ADORecordsetRT.Fields("DB801004").Value
                                Foglio6(3) = ADORecordsetRT.Fields("DB801005").Value

                                ' The code letter marks one box. DB802 has only F and D boxes,
                                ' while the later blocks also have A. Any other letter leaves all
                                ' the boxes blank.
                                Select Case ADORecordsetRT.Fields("DB802001").Value
                                    Case "F"
                                        Foglio6(4) = "X"
                                    Case "D"
                                        Foglio6(5) = "X"
                                End Select
                                Foglio6(6) = ADORecordsetRT.Fields("DB802004").Value
                                Foglio6(7) = ADORecordsetRT.Fields("DB802005").Value
                                Foglio6(8) = ADORecordsetRT.Fields("DB802006").Value
                                ' The B07 text takes priority. A07 is used only when B07 is empty
                                ' and A07's decimal value is above zero: A07 "0" leaves slot 9
                                ' blank, while "150" is printed.
                                If Len(ADORecordsetRT.Fields("DB802B07").Value) > 0 Then
                                    Foglio6(9) = ADORecordsetRT.Fields("DB802B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB802A07").Value) > 0 Then
                                        Foglio6(9) = ADORecordsetRT.Fields("DB802A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB802008").Value = True Then
                                    Foglio6(10) = ADORecordsetRT.Fields("DB802008").Value
                                End If

                                ' The DB803 block fills slots 11 to 18: F, A and D in 11, 12 and
                                ' 13; values in 14 to 16; the B07 or A07 choice in 17; and the
                                ' flag in 18.
                                Select Case ADORecordsetRT.Fields("DB803001").Value
                                    Case "F"
                                        Foglio6(11) = "X"
                                    Case "A"
                                        Foglio6(12) = "X"
                                    Case "D"
                                        Foglio6(13) = "X"
                                End Select
                                Foglio6(14) = ADORecordsetRT.Fields("DB803004").Value
                                Foglio6(15) = ADORecordsetRT.Fields("DB803005").Value
                                Foglio6(16) = ADORecordsetRT.Fields("DB803006").Value
                                If Len(ADORecordsetRT.Fields("DB803B07").Value) > 0 Then
                                    Foglio6(17) = ADORecordsetRT.Fields("DB803B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB803A07").Value) > 0 Then
                                        Foglio6(17) = ADORecordsetRT.Fields("DB803A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB803008").Value = True Then
                                    Foglio6(18) = ADORecordsetRT.Fields("DB803008").Value
                                End If

                                Select Case ADORecordsetRT.Fields("DB804001").Value
                                    Case "F"
                                        Foglio6(19) = "X"
                                    Case "A"
                                        Foglio6(20) = "X"
                                    Case "D"
                                        Foglio6(21) = "X"
                                End Select
                                Foglio6(22) = ADORecordsetRT.Fields("DB804004").Value
                                Foglio6(23) = ADORecordsetRT.Fields("DB804005").Value
                                Foglio6(24) = ADORecordsetRT.Fields("DB804006").Value
                                If Len(ADORecordsetRT.Fields("DB804B07").Value) > 0 Then
                                    Foglio6(25) = ADORecordsetRT.Fields("DB804B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB804A07").Value) > 0 Then
                                        Foglio6(25) = ADORecordsetRT.Fields("DB804A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB804008").Value = True Then
                                    Foglio6(26) = ADORecordsetRT.Fields("DB804008").Value
                                End If

                                ' The DB805 block fills slots 27 to 34, and CreaFoglio5 prints it
                                ' on the row at y=663.
                                Select Case ADORecordsetRT.Fields("DB805001").Value
                                    Case "F"
                                        Foglio6(27) = "X"
                                    Case "A"
                                        Foglio6(28) = "X"
                                    Case "D"
                                        Foglio6(29) = "X"
                                End Select
                                Foglio6(30) = ADORecordsetRT.Fields("DB805004").Value
                                Foglio6(31) = ADORecordsetRT.Fields("DB805005").Value
                                Foglio6(32) = ADORecordsetRT.Fields("DB805006").Value
                                If Len(ADORecordsetRT.Fields("DB805B07").Value) > 0 Then
                                    Foglio6(33) = ADORecordsetRT.Fields("DB805B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB805A07").Value) > 0 Then
                                        Foglio6(33) = ADORecordsetRT.Fields("DB805A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB805008").Value = True Then
                                    Foglio6(34) = ADORecordsetRT.Fields("DB805008").Value
                                End If

                                Select Case ADORecordsetRT.Fields("DB806001").Value
                                    Case "F"
                                        Foglio6(35) = "X"
                                    Case "A"
                                        Foglio6(36) = "X"
                                    Case "D"
                                        Foglio6(37) = "X"
                                End Select
                                Foglio6(38) = ADORecordsetRT.Fields("DB806004").Value
                                Foglio6(39) = ADORecordsetRT.Fields("DB806005").Value
                                Foglio6(40) = ADORecordsetRT.Fields("DB806006").Value
                                If Len(ADORecordsetRT.Fields("DB806B07").Value) > 0 Then
                                    Foglio6(41) = ADORecordsetRT.Fields("DB806B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB806A07").Value) > 0 Then
                                        Foglio6(41) = ADORecordsetRT.Fields("DB806A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB806008").Value = True Then
                                    Foglio6(42) = ADORecordsetRT.Fields("DB806008").Value
                                End If

                                Select Case ADORecordsetRT.Fields("DB807001").Value
                                    Case "F"
                                        Foglio6(43) = "X"
                                    Case "A"
                                        Foglio6(44) = "X"
                                    Case "D"
                                        Foglio6(45) = "X"
                                End Select
                                Foglio6(46) = ADORecordsetRT.Fields("DB807004").Value
                                Foglio6(47) = ADORecordsetRT.Fields("DB807005").Value
                                Foglio6(48) = ADORecordsetRT.Fields("DB807006").Value
                                If Len(ADORecordsetRT.Fields("DB807B07").Value) > 0 Then
                                    Foglio6(49) = ADORecordsetRT.Fields("DB807B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB807A07").Value) > 0 Then
                                        Foglio6(49) = ADORecordsetRT.Fields("DB807A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB807008").Value = True Then
                                    Foglio6(50) = ADORecordsetRT.Fields("DB807008").Value
                                End If

                                Select Case ADORecordsetRT.Fields("DB808001").Value
                                    Case "F"
                                        Foglio6(51) = "X"
                                    Case "A"
                                        Foglio6(52) = "X"
                                    Case "D"
                                        Foglio6(53) = "X"
                                End Select
                                Foglio6(54) = ADORecordsetRT.Fields("DB808004").Value
                                Foglio6(55) = ADORecordsetRT.Fields("DB808005").Value
                                Foglio6(56) = ADORecordsetRT.Fields("DB808006").Value
                                If Len(ADORecordsetRT.Fields("DB808B07").Value) > 0 Then
                                    Foglio6(57) = ADORecordsetRT.Fields("DB808B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB808A07").Value) > 0 Then
                                        Foglio6(57) = ADORecordsetRT.Fields("DB808A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB808008").Value = True Then
                                    Foglio6(58) = ADORecordsetRT.Fields("DB808008").Value
                                End If

                                ' DB809 is the last block. It fills slots 59 to 66, the bottom row
                                ' of the grid on page 5.
                                Select Case ADORecordsetRT.Fields("DB809001").Value
                                    Case "F"
                                        Foglio6(59) = "X"
                                    Case "A"
                                        Foglio6(60) = "X"
                                    Case "D"
                                        Foglio6(61) = "X"
                                End Select
                                Foglio6(62) = ADORecordsetRT.Fields("DB809004").Value
                                Foglio6(63) = ADORecordsetRT.Fields("DB809005").Value
                                Foglio6(64) = ADORecordsetRT.Fields("DB809006").Value
                                If Len(ADORecordsetRT.Fields("DB809B07").Value) > 0 Then
                                    Foglio6(65) = ADORecordsetRT.Fields("DB809B07").Value
                                Else
                                    If CDec(ADORecordsetRT.Fields("DB809A07").Value) > 0 Then
                                        Foglio6(65) = ADORecordsetRT.Fields("DB809A07").Value
                                    End If

                                End If
                                If ADORecordsetRT.Fields("DB809008").Value = True Then
                                    Foglio6(66) = ADORecordsetRT.Fields("DB809008").Value
                                End If

                                ' The single DB810 value in slot 67 is printed alone, below the
                                ' grid.
                                Foglio6(67) = ADORecordsetRT.Fields("DB810001").Value

                                ' Pages 5 and 6 share the G1 row's PROGRESSIVO and MODULO, so both
                                ' show the same module number as the page 4 before them.
                                CreaFoglio5(Foglio5, Foglio6, ADORecordsetDE.Fields("PROGRESSIVO").Value, ADORecordsetDE.Fields("MODULO").Value)

                                SvuotaCampi(Foglio7, 0, 46)
                                ' Page 6 takes its CF from the G2 row's own CF column. Pages 4, 5
                                ' and 7 use the employee's CF from D.
                                Foglio7(0) = ADORecordsetRT.Fields("CF").Value
                                Foglio7(1) = ADORecordsetRT.Fields("DC001001").Value
                                ' As in Foglio6, a flag is stored as "True" only when it is set.
                                ' CreaFoglio6 then compares the slot with True to print an X.
                                If ADORecordsetRT.Fields("DC001002").Value = True Then
                                    Foglio7(2) = ADORecordsetRT.Fields("DC001002").Value
                                End If
                                If ADORecordsetRT.Fields("DC001003").Value = True Then
                                    Foglio7(3) = ADORecordsetRT.Fields("DC001003").Value
                                End If
                                Foglio7(4) = ADORecordsetRT.Fields("DC001004").Value
                                Foglio7(5) = ADORecordsetRT.Fields("DC001005").Value
                                Foglio7(6) = ADORecordsetRT.Fields("DC001006").Value

                                If ADORecordsetRT.Fields("DC001007").Value = True Then
                                    Foglio7(7) = ADORecordsetRT.Fields("DC001007").Value
                                End If
                                Foglio7(8) = ADORecordsetRT.Fields("DC001008").Value
                                Foglio7(9) = ADORecordsetRT.Fields("DC001009").Value
                                Foglio7(10) = ADORecordsetRT.Fields("DC001010").Value
                                Foglio7(11) = ADORecordsetRT.Fields("DC001011").Value
                                Foglio7(12) = ADORecordsetRT.Fields("DC001012").Value

                                If ADORecordsetRT.Fields("DC001013").Value = True Then
                                    Foglio7(13) = ADORecordsetRT.Fields("DC001013").Value
                                End If

                                ' "DC0010" & 14 gives "DC001014". This pattern holds for every
                                ' two-digit slot in the loops below.
                                For I = 14 To 18 Step 1
                                    Foglio7(I) = ADORecordsetRT.Fields("DC0010" & I.ToString).Value
                                Next

                                ' Slot 19 joins the A and B variants of the same box. Usually only
                                ' one is filled, and if both are filled their texts are printed
                                ' together.
                                Foglio7(19) = ADORecordsetRT.Fields("DC001A19").Value & ADORecordsetRT.Fields("DC001B19").Value

                                For I = 20 To 32 Step 1
                                    Foglio7(I) = ADORecordsetRT.Fields("DC0010" & I.ToString).Value
                                Next

                                If ADORecordsetRT.Fields("DC001033").Value = True Then
                                    Foglio7(33) = ADORecordsetRT.Fields("DC001033").Value
                                End If

                                For I = 34 To 39 Step 1
                                    Foglio7(I) = ADORecordsetRT.Fields("DC0010" & I.ToString).Value
                                Next

                                If ADORecordsetRT.Fields("DC001040").Value = True Then
                                    Foglio7(40) = "X"
                                End If

                                ' Trimming makes padded values compare equal to "X". It also lets
                                ' the twelve-character flag strings and the two-pair values in
                                ' CreaFoglio6 line up from their first character. Slot 41 is
                                ' excluded because it is filled afterwards.
                                For I = 0 To 40 Step 1
                                    Foglio7(I) = Trim(Foglio7(I))
                                Next

                                ' The annotation is printed on up to four lines of 70 characters,
                                ' so anything past character 280 is not shown.
                                Foglio7(41) = ADORecordsetRT.Fields("Annotazioni").Value
                                CreaFoglio6(Foglio7, ADORecordsetRT.Fields("PROGRESSIVO").Value, ADORecordsetRT.Fields("MODULO").Value)
                                ADORecordsetRT.MoveNext()
                            Loop
                            ' G2 is closed for each module before moving to the next G1 row,
                            ' because each module opens its own G2 query.
                            ADORecordsetRT.Close()
                            ADORecordsetRT = Nothing

                            ADORecordsetDE.MoveNext()
                        Loop
                        ADORecordsetDE.Close()
                        ADORecordsetDE = Nothing

                        ' H rows are selected per employee, not per module, so every H row gives
                        ' one page 7 after all of this employee's module pages.
                        ADORecordsetDE = New Recordset
                        ADORecordsetDE.Open("SELECT * FROM H WHERE ID=" & CLng(Val(Idc)) & "  AND CodiceAz='" & ValoreSql(CodiceAzienda) & "' AND PROGRESSIVO=" & ADORecordset.Fields("PROGRESSIVO").Value & "", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                        Do While Not ADORecordsetDE.EOF

                            SvuotaCampi(Foglio8, 0, 23)
                            Foglio8(0) = ADORecordset.Fields("CF").Value
                            Foglio8(1) = ADORecordsetDE.Fields("AU001001").Value
                            Foglio8(2) = ADORecordsetDE.Fields("AU001002").Value
                            If ADORecordsetDE.Fields("AU001003").Value = True Then
                                Foglio8(3) = ADORecordsetDE.Fields("AU001003").Value
                            End If
                            Foglio8(4) = ADORecordsetDE.Fields("AU001004").Value
                            Foglio8(5) = ADORecordsetDE.Fields("AU001005").Value
                            Foglio8(6) = ADORecordsetDE.Fields("AU001006").Value
                            Foglio8(7) = ADORecordsetDE.Fields("AU001007").Value
                            Foglio8(8) = ADORecordsetDE.Fields("AU001008").Value
                            Foglio8(9) = ADORecordsetDE.Fields("AU001009").Value
                            ' "AU0010" & 10 gives "AU001010", for slots 10 to 23.
                            For I = 10 To 23 Step 1
                                Foglio8(I) = ADORecordsetDE.Fields("AU0010" & I.ToString).Value
                            Next
                            CreaFoglio7(Foglio8, ADORecordsetDE.Fields("PROGRESSIVO").Value, ADORecordsetDE.Fields("MODULO").Value)


                            ADORecordsetDE.MoveNext()
                        Loop
                        ADORecordsetDE.Close()
                        ADORecordsetDE = Nothing

                        ' Pages 8 and 9 follow this employee's other pages. Page 8 reuses the
                        ' FRONTESPIZIO3 values already built, and page 9 uses the characters in
                        ' CFSPEZZATO.
                        If P852 = True Then
                            CreaFoglio8(FRONTESPIZIO3)
                            CreaFoglio9(CFSPEZZATO)
                        End If
                        ADORecordset.MoveNext()
                    Loop
                    ADORecordset.Close()
                    ADORecordset = Nothing

                End If
            End If

            ' The shared connection is closed and released after every run. The Catch does the
            ' same when an exception jumps there.
            BasCostanti.Base.Close()
            ' Setting Base to Nothing means the next run must open the connection again through
            ' ApriDataBase.
            BasCostanti.Base = Nothing
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' Every failure in this method, including the sort-field check, ends here. Pages
            ' queued before the error stay in the list for StampaDefinitivamente.
            MsgBox(ex.Message)
            ' The connection may not be open yet, or may already be closed, when the exception is
            ' thrown. State is a bit mask, so the open bit is tested with And.
            If BasCostanti.Base IsNot Nothing AndAlso (BasCostanti.Base.State And ObjectStateEnum.adStateOpen) <> 0 Then
                BasCostanti.Base.Close()
            End If
            BasCostanti.Base = Nothing
            Cursor.Current = Cursors.Default
        End Try
        Return Esistenza
    End Function


    ''' <summary>
    ''' Merges the queued pages into one PDF. With no name, or no target folder, the output is
    ''' Modello_CU_2015.pdf on the desktop. With both, it is the folder plus the name plus ".pdf".
    ''' StampaSingola suppresses the final question about opening the file.
    ''' </summary>
    Public Sub StampaDefinitivamente(Optional ByVal NomeFile As String = "", Optional ByVal CartellaDestinazioneSingoliFile As String = "", Optional ByVal StampaSingola As Boolean = False)

        Dim shell As Process = New Process
        Dim NN As Integer = 1
        Dim NDF As String = ""
        Dim NDFT As String = ""
        Dim DEST As String
        Dim ds As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)

        Dim i As Integer
        ' This increment has no visible effect, because the counter is reset to 0 before the merge
        ' starts.
        Pagine += 1
        frmProg.Text = "Creazione file PDF in corso, attendere  (2/2).... "

        DEST = NomeFile
        ' Folder F and name N give "F\N.pdf". A name without a folder still falls back to the
        ' desktop default.
        If Len(NomeFile) = 0 Then
            NomeFile = ds & "\Modello_CU_2015.pdf"
        Else
            If CartellaDestinazioneSingoliFile = "" Then
                NomeFile = ds & "\Modello_CU_2015.pdf"
            Else
                NomeFile = CartellaDestinazioneSingoliFile & "\" & NomeFile & ".pdf"
            End If
        End If
        DEST = NomeFile

        ' The copy name is always built from DEST, so suffixes do not pile up. If
        ' "Modello_CU_2015.pdf" exists, the next try is "Modello_CU_2015- Copia(1).pdf", then
        ' "(2)", and so on, until a free name is found.
        Do While File.Exists(NomeFile)
            NDF = Path.GetFileName(DEST)
            NDF = Replace(NDF, ".pdf", "")
            NDFT = Path.GetDirectoryName(DEST) & "\"
            NomeFile = NDFT & NDF & "- Copia(" & NN & ").pdf"

            NN = NN + 1
        Loop

        ' OrdinaLista runs before the count check. An empty list shows a message and returns
        ' without writing a file and without closing the progress window.
        FrmL.OrdinaLista()
        If FrmL.lstvLista.Items.Count = 0 Then
            MsgBox("Nessuna stampa creata", MsgBoxStyle.Information, "Controllo:")
            Exit Sub
        End If
        Pagine = 0
        Try
            'unisce le pagine delle singole stampe e crea un file
            PDFPrincipale = New PDFCreatorPilotLib.PDFDocument4
            PDFPrincipale.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
            ' The first list entry becomes the base document, and the others are appended in list
            ' order. With three entries, items 1 and 2 are appended and Pagine ends at 2.
            PDFPrincipale.Open(FrmL.lstvLista.Items(0).Text)
            For i = 1 To FrmL.lstvLista.Items.Count - 1
                PDFPrincipale.Append(FrmL.lstvLista.Items(i).Text)
                ' One second of pause per appended page, so merging n pages takes at least n-1
                ' seconds.
                System.Threading.Thread.Sleep(1000)
                Pagine += 1
                frmProg.Text = "Creazione file PDF in corso, attendere (2/2).... " & Pagine.ToString
                frmProg.Refresh()
            Next

            PDFPrincipale.SaveToFile(NomeFile)
            ' Closing and recreating the list form gives the next run an empty queue. The page
            ' files in TEMP are not deleted here.
            FrmL.Close()
            FrmL.Dispose()
            FrmL = New frmLista
            frmProg.Close()
            frmProg.Dispose()
            If StampaSingola = False Then
                Try
                    ' The default button is No. Yes opens the saved file through the shell with
                    ' its associated application.
                    If MsgBox("Il file PDF è stato salvato nella cartella " & NomeFile & ". Vuoi aprile il file?", MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Creazione file ultimata") = MsgBoxResult.Yes Then
                        shell.StartInfo.FileName = NomeFile
                        shell.StartInfo.Arguments = ""
                        shell.StartInfo.UseShellExecute = True
                        shell.Start()
                    End If
                Catch ex As Exception
                    MsgBox("Il file PDF è stato salvato nella cartella " & NomeFile & ".", MsgBoxStyle.Information, "Creazione file ultimata")
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "StampaDefinitivamente")

        End Try

        Exit Sub

    End Sub


    ''' <summary>
    ''' Saves one filled template as a separate file and queues its path. Every CreaFoglio routine
    ''' ends by calling this, so the queue order is the order in which the pages were drawn.
    ''' </summary>
    Private Sub SalvaFile(ByVal FileP As PDFCreatorPilotLib.PDFDocument4)
        Dim Cmpt As String = ""
        Dim NewSub As New ListViewItem
        Dim NewItem As New System.Windows.Forms.ListViewItem.ListViewSubItem

        Try
            ' The current time is turned into text using the current culture, and the separators
            ' are removed, leaving a name to the second plus the suffix "PDF00.pdf". Two pages
            ' saved within the same second would therefore get the same name.
            Cmpt = Now
            Cmpt = Replace(Cmpt, "/", "")
            Cmpt = Replace(Cmpt, "\", "")
            Cmpt = Replace(Cmpt, ":", "")
            Cmpt = Replace(Cmpt, ".", "")
            Cmpt = Replace(Cmpt, ".", "")
            Cmpt = Replace(Cmpt, " ", "")
            Cmpt = Trim(Cmpt) & "PDF00.pdf"
            Cmpt = StrTmp & "\" & Cmpt
            ' A file with the same name is deleted first. If the delete fails, a message is shown
            ' and the save is still attempted.
            If File.Exists(Cmpt) Then
                Try
                    FileSystem.Kill(Cmpt)

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information, "SalvaFile")
                End Try
            End If

            FileP.SaveToFile(Cmpt)
            ' The item text is the full path that StampaDefinitivamente opens. The subitem is the
            ' count before adding, with three digits: the first page gets "000" and the eleventh
            ' gets "010".
            NewSub.Text = Cmpt
            NewItem.Text = Format(FrmL.lstvLista.Items.Count, "000")
            NewSub.SubItems.Add(NewItem)
            FrmL.lstvLista.Items.Add(NewSub)
            ' Spins with no pause until the saved file is visible on disk. Nothing in the loop
            ' changes anything else.
            Do While Not File.Exists(Cmpt)

            Loop
            ' Waiting one second makes the next page's timestamp name different from this one.
            ' Without it, the next save could delete this page through the same-name check above.
            System.Threading.Thread.Sleep(1000)
            Pagine += 1
            frmProg.Text = "Stampa in corso, attendere (1/2).... " & Pagine.ToString
            frmProg.Refresh()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "SalvaFile")
        End Try
    End Sub

    ''' <summary>
    ''' Resets slots Da to L of DatoS to empty text, or to X in test mode. Callers run it before
    ''' filling an array, so no value is carried over from the previous row.
    ''' </summary>
    Private Sub SvuotaCampi(ByVal DatoS() As String, ByVal Da As Short, ByVal L As Short)
        Dim I As Short
        Try
            If Prova = True Then
                For I = Da To L Step 1
                    DatoS(I) = "X"
                Next
            Else
                For I = Da To L Step 1
                    DatoS(I) = ""
                Next
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can be placed between quotes in SQL. For example,
    ''' l'ufficio becomes l''ufficio.
    ''' </summary>
    Private Function ValoreSql(ByVal Valore As String) As String
        Return Replace(Valore, "'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when every comma-separated part of Campi names a column of D, optionally
    ''' followed by ASC or DESC and optionally in square brackets. Nothing returns False, and so
    ''' does an empty string, because its single empty part matches no column.
    ''' </summary>
    Private Function CampiDiD(ByVal Campi As String) As Boolean
        Dim RsCampi As New Recordset
        Dim Nomi As New System.Collections.Generic.List(Of String)
        If Campi Is Nothing Then Return False
        ' WHERE 1=0 returns no rows, but the recordset still exposes every column of D, which is
        ' all this check needs.
        RsCampi.Open("SELECT * FROM D WHERE 1=0", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        For Each F As Field In RsCampi.Fields
            Nomi.Add(F.Name.ToUpperInvariant())
        Next
        RsCampi.Close()
        ' "Cognome DESC, [Nome]" is split into "Cognome DESC" and "[Nome]". These reduce to
        ' COGNOME and NOME before the case-insensitive lookup.
        For Each Parte As String In Campi.Split(","c)
            Dim Nome As String = Parte.Trim()
            Dim NomeMaiuscolo As String = Nome.ToUpperInvariant()
            If NomeMaiuscolo.EndsWith(" DESC") Then
                Nome = Nome.Substring(0, Nome.Length - 5).Trim()
            ElseIf NomeMaiuscolo.EndsWith(" ASC") Then
                Nome = Nome.Substring(0, Nome.Length - 4).Trim()
            End If
            ' The length above 2 leaves a bare "[]" unchanged, so it then fails the column lookup.
            If Nome.Length > 2 AndAlso Nome.StartsWith("[") AndAlso Nome.EndsWith("]") Then
                Nome = Nome.Substring(1, Nome.Length - 2)
            End If
            If Not Nomi.Contains(Nome.ToUpperInvariant()) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Draws page 1 from template 1. It returns without drawing when the company CF in slot 3 is
    ''' empty, or when only one progressivo is being printed.
    ''' </summary>
    Sub CreaFoglio1(ByVal Dato() As String, ByVal CFAZSPEZZATO() As String, ByVal RCFSPEZZATO() As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        Dim PosX As Integer
        Dim I As Integer
        Dim J As Integer
        If Len(Dato(3)) = 0 Then
            Exit Sub
        End If
        If Len(FiltroSingoloprogessivo) > 0 Then Exit Sub
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\1.pdf")
        ' Every page routine uses Lucida Console at 8 points. The fixed 14-point steps between
        ' boxes rely on this monospaced font.
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        ' The sixteen company CF boxes start at x=337 and step 14 points, so box 16 lands at
        ' 337+15*14=547.
        PosX = 337
        'CF dell'azienda
        For I = 1 To 16 Step 1
            FogliodiStampa.ShowTextAt(PosX, 111, CFAZSPEZZATO(I))
            PosX = PosX + 14
        Next
        FogliodiStampa.ShowTextAt(180, 143, Dato(1))
        FogliodiStampa.ShowTextAt(360, 143, Dato(2))
        FogliodiStampa.ShowTextAt(121, 180, Dato(3))
        FogliodiStampa.ShowTextAt(121, 216, Dato(4))
        FogliodiStampa.ShowTextAt(360, 216, Dato(5))
        FogliodiStampa.ShowTextAt(121, 254, Dato(6))
        FogliodiStampa.ShowTextAt(249, 254, Dato(7))
        FogliodiStampa.ShowTextAt(121, 290, Dato(8))
        FogliodiStampa.ShowTextAt(339, 290, Dato(9))
        ' Only eleven characters of RCFSPEZZATO are drawn, from x=409 to 409+10*14=549. Any slots
        ' beyond 11 are ignored.
        PosX = 409
        For J = 1 To 11 Step 1
            FogliodiStampa.ShowTextAt(PosX, 290, RCFSPEZZATO(J))
            PosX = PosX + 14
        Next
        FogliodiStampa.ShowTextAt(121, 324, Dato(11))
        FogliodiStampa.ShowTextAt(358, 324, Dato(12))
        FogliodiStampa.ShowTextAt(135, 361, Dato(13))
        FogliodiStampa.ShowTextAt(222, 361, Dato(14))
        ' An X is printed when slot 15 is "X". Otherwise the text must convert to a Boolean, such
        ' as "True" or "1", for the comparison with True.
        If Len(Dato(15)) > 0 Then
            If Dato(15) = "X" Then
                FogliodiStampa.ShowTextAt(311, 361, "X")
            Else
                If Dato(15) = True Then
                    FogliodiStampa.ShowTextAt(311, 361, "X")
                End If
            End If
        End If
        ' The signature comes from the FIRMA field, not from a slot of Dato. Slots 10 and 16 are
        ' not drawn on this page.
        FogliodiStampa.ShowTextAt(377, 361, FIRMA)
        FogliodiStampa.ShowTextAt(222, 397, Dato(17))
        FogliodiStampa.ShowTextAt(545, 420, Dato(18))
        FogliodiStampa.ShowTextAt(178, 445, Dato(19))
        FogliodiStampa.ShowTextAt(200, 445, Dato(20))
        FogliodiStampa.ShowTextAt(232, 445, Dato(21))
        FogliodiStampa.ShowTextAt(377, 445, FIRMAINT)

        SalvaFile(FogliodiStampa)
    End Sub

    ''' <summary>
    ''' Draws page 2 from template 2. Unlike page 1, it checks only the single-progressivo filter,
    ''' so it runs even when the CF boxes passed in are empty.
    ''' </summary>
    Sub CreaFoglio2(ByVal Dato() As String, ByVal CFAZSPEZZATO() As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        Dim PosX As Integer
        Dim I As Integer
        If Len(FiltroSingoloprogessivo) > 0 Then Exit Sub
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\2.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        ' The CF boxes run from x=120 to 120+15*14=330 at y=158.
        PosX = 120
        'CF dell'azienda
        For I = 1 To 16 Step 1
            FogliodiStampa.ShowTextAt(PosX, 158, CFAZSPEZZATO(I))
            PosX = PosX + 14
        Next
        FogliodiStampa.ShowTextAt(120, 193, Dato(1))
        FogliodiStampa.ShowTextAt(280, 193, Dato(2))
        FogliodiStampa.ShowTextAt(255, 266, Dato(3))
        FogliodiStampa.ShowTextAt(480, 266, Dato(4))
        FogliodiStampa.ShowTextAt(294, 325, Dato(5))
        FogliodiStampa.ShowTextAt(488, 325, Dato(6))
        FogliodiStampa.ShowTextAt(120, 360, Dato(7))
        FogliodiStampa.ShowTextAt(281, 360, Dato(8))
        ' Slot 8 is printed a second time at this position. Slot 9 is not drawn.
        FogliodiStampa.ShowTextAt(363, 432, Dato(8))
        SalvaFile(FogliodiStampa)
    End Sub


    ''' <summary>
    ''' Draws page 3, the employee's personal data, from template 3. It has no early exit, so it is
    ''' drawn once for each employee.
    ''' </summary>
    Sub CreaFoglio3(ByVal Dato() As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\3.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        FogliodiStampa.ShowTextAt(475, 73, Dato(0))

        FogliodiStampa.ShowTextAt(127, 146, Dato(1)) ' CF
        FogliodiStampa.ShowTextAt(270, 146, Dato(2)) 'Denominazione
        FogliodiStampa.ShowTextAt(443, 146, Dato(3)) 'Nome

        FogliodiStampa.ShowTextAt(127, 168, Dato(4)) 'Comune

        FogliodiStampa.ShowTextAt(321, 168, Dato(5)) 'PR

        FogliodiStampa.ShowTextAt(351, 168, Dato(6)) 'CAP

        FogliodiStampa.ShowTextAt(401, 168, Dato(7)) 'Indirizzo


        FogliodiStampa.ShowTextAt(127, 195, Dato(8)) 'TELEFONO
        FogliodiStampa.ShowTextAt(270, 195, Dato(9))
        FogliodiStampa.ShowTextAt(478, 195, Dato(10))
        FogliodiStampa.ShowTextAt(526, 195, Dato(11))
        FogliodiStampa.ShowTextAt(127, 218, Dato(12))
        FogliodiStampa.ShowTextAt(270, 218, Dato(13))
        FogliodiStampa.ShowTextAt(443, 218, Dato(14))
        FogliodiStampa.ShowTextAt(127, 255, Dato(15))
        ' Slots 16 to 18 are the birth day, month and year, already split and padded by
        ' IniziaStampa.
        FogliodiStampa.ShowTextAt(152, 255, Dato(16))
        FogliodiStampa.ShowTextAt(172, 255, Dato(17))
        FogliodiStampa.ShowTextAt(192, 255, Dato(18))
        FogliodiStampa.ShowTextAt(235, 255, Dato(19))
        FogliodiStampa.ShowTextAt(365, 255, Dato(20))
        FogliodiStampa.ShowTextAt(445, 255, Dato(21))
        FogliodiStampa.ShowTextAt(488, 255, Dato(22))
        FogliodiStampa.ShowTextAt(532, 255, Dato(23))
        FogliodiStampa.ShowTextAt(127, 291, Dato(24))
        FogliodiStampa.ShowTextAt(479, 291, Dato(25))
        FogliodiStampa.ShowTextAt(530, 291, Dato(26))
        FogliodiStampa.ShowTextAt(127, 325, Dato(27))
        FogliodiStampa.ShowTextAt(479, 325, Dato(28))
        FogliodiStampa.ShowTextAt(530, 325, Dato(29))
        FogliodiStampa.ShowTextAt(127, 362, Dato(30))
        FogliodiStampa.ShowTextAt(127, 400, Dato(31))
        FogliodiStampa.ShowTextAt(268, 400, Dato(32))

        FogliodiStampa.ShowTextAt(127, 434, Dato(33))
        FogliodiStampa.ShowTextAt(530, 434, Dato(34))

        ' Slots 35 to 37 hold the day, month and year of the signature date, followed by the FIRMA
        ' text.
        FogliodiStampa.ShowTextAt(132, 471, Dato(35))
        FogliodiStampa.ShowTextAt(157, 471, Dato(36))
        FogliodiStampa.ShowTextAt(175, 471, Dato(37))
        FogliodiStampa.ShowTextAt(228, 471, FIRMA)
        SalvaFile(FogliodiStampa)
    End Sub

    ''' <summary>
    ''' Draws one page 4 per G1 module from template 4. Slot numbers follow the column numbers read
    ''' in IniziaStampa.
    ''' </summary>
    Sub CreaFoglio4(ByVal Dato() As String, ByVal PROGRESSIVO As String, ByVal MODULO As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        Dim DD1 As String = ""
        Dim DD2 As String = ""
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\4.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        FogliodiStampa.ShowTextAt(128, 27, Dato(0))
        ' A two-character MODULO fills both header boxes: "12" puts 1 at x=544 and 2 at x=560. A
        ' single digit goes to the right box. Any other length prints no module number.
        If Len(MODULO) = 2 Then
            DD1 = Mid(MODULO, 1, 1)
            DD2 = Mid(MODULO, 2, 1)

            FogliodiStampa.ShowTextAt(544, 27, DD1)
            FogliodiStampa.ShowTextAt(560, 27, DD2)
        Else
            If Len(MODULO) = 1 Then
                DD1 = Mid(MODULO, 1, 1)
                FogliodiStampa.ShowTextAt(560, 27, DD1)
            End If
        End If

        FogliodiStampa.ShowTextAt(135, 101, FormattaADestra(Dato(1), 23, 2))
        FogliodiStampa.ShowTextAt(268, 101, Dato(2))
        FogliodiStampa.ShowTextAt(306, 101, FormattaADestra(Dato(3), 23, 2))
        FogliodiStampa.ShowTextAt(440, 101, FormattaADestra(Dato(4), 21, 2))

        FogliodiStampa.ShowTextAt(135, 136, FormattaADestra(Dato(5), 20, 2))
        FogliodiStampa.ShowTextAt(252, 136, Dato(6))
        FogliodiStampa.ShowTextAt(306, 136, Dato(7))

        ' Date slots print three X in test mode. Otherwise, if the value parses as a date, day,
        ' month and year go to three boxes.
        If Len(Dato(8)) > 0 Then
            If Dato(8) = "X" Then
                FogliodiStampa.ShowTextAt(365, 136, "X")
                FogliodiStampa.ShowTextAt(393, 136, "X")
                FogliodiStampa.ShowTextAt(414, 136, "X")
            Else
                If IsDate(Dato(8)) Then
                    ' Unlike pages 1 and 3, day and month are not padded here, so day 5 prints as
                    ' "5".
                    FogliodiStampa.ShowTextAt(365, 136, CDate(Dato(8)).Day)
                    FogliodiStampa.ShowTextAt(393, 136, CDate(Dato(8)).Month)
                    FogliodiStampa.ShowTextAt(414, 136, CDate(Dato(8)).Year)
                End If
            End If
        End If

        If Len(Dato(9)) > 0 Then
            If Dato(9) = "X" Then
                FogliodiStampa.ShowTextAt(455, 136, "X")
                FogliodiStampa.ShowTextAt(480, 136, "X")
                FogliodiStampa.ShowTextAt(502, 136, "X")
            Else
                If IsDate(Dato(9)) Then
                    FogliodiStampa.ShowTextAt(455, 136, CDate(Dato(9)).Day)
                    FogliodiStampa.ShowTextAt(480, 136, CDate(Dato(9)).Month)
                    FogliodiStampa.ShowTextAt(502, 136, CDate(Dato(9)).Year)
                End If
            End If
        End If

        ' A checkbox slot prints an X when it holds "X" or text that converts to True. An empty
        ' slot prints nothing.
        If Len(Dato(10)) > 0 Then
            If Dato(10) <> "X" Then
                If Dato(10) = True Then
                    FogliodiStampa.ShowTextAt(544, 136, "X")
                End If
            Else
                FogliodiStampa.ShowTextAt(544, 136, "X")
            End If
        End If

        FogliodiStampa.ShowTextAt(137, 172, FormattaADestra(Dato(11), 13, 2))
        FogliodiStampa.ShowTextAt(224, 172, FormattaADestra(Dato(12), 13, 2))
        FogliodiStampa.ShowTextAt(308, 172, FormattaADestra(Dato(16), 13, 2))
        FogliodiStampa.ShowTextAt(395, 172, FormattaADestra(Dato(17), 13, 2))
        FogliodiStampa.ShowTextAt(482, 172, FormattaADestra(Dato(19), 13, 2))

        FogliodiStampa.ShowTextAt(137, 207, FormattaADestra(Dato(20), 13, 2))
        FogliodiStampa.ShowTextAt(224, 207, FormattaADestra(Dato(21), 13, 2))

        FogliodiStampa.ShowTextAt(395, 207, FormattaADestra(Dato(23), 13, 2))
        FogliodiStampa.ShowTextAt(482, 207, FormattaADestra(Dato(24), 13, 2))

        FogliodiStampa.ShowTextAt(137, 245, FormattaADestra(Dato(31), 13, 2))
        FogliodiStampa.ShowTextAt(224, 245, FormattaADestra(Dato(32), 13, 2))
        FogliodiStampa.ShowTextAt(308, 245, FormattaADestra(Dato(33), 13, 2))
        FogliodiStampa.ShowTextAt(395, 245, FormattaADestra(Dato(34), 13, 2))
        FogliodiStampa.ShowTextAt(482, 245, FormattaADestra(Dato(35), 13, 2))

        FogliodiStampa.ShowTextAt(137, 267, FormattaADestra(Dato(36), 13, 2))
        FogliodiStampa.ShowTextAt(224, 267, FormattaADestra(Dato(37), 13, 2))
        FogliodiStampa.ShowTextAt(308, 267, FormattaADestra(Dato(38), 13, 2))


        FogliodiStampa.ShowTextAt(137, 293, FormattaADestra(Dato(51), 13, 2))
        FogliodiStampa.ShowTextAt(224, 293, FormattaADestra(Dato(52), 13, 2))
        FogliodiStampa.ShowTextAt(308, 293, FormattaADestra(Dato(53), 13, 2))
        FogliodiStampa.ShowTextAt(395, 293, FormattaADestra(Dato(54), 13, 2))
        FogliodiStampa.ShowTextAt(482, 293, FormattaADestra(Dato(55), 13, 2))

        FogliodiStampa.ShowTextAt(137, 316, FormattaADestra(Dato(56), 13, 2))
        FogliodiStampa.ShowTextAt(224, 316, FormattaADestra(Dato(57), 13, 2))
        FogliodiStampa.ShowTextAt(308, 316, FormattaADestra(Dato(58), 13, 2))

        FogliodiStampa.ShowTextAt(137, 337, FormattaADestra(Dato(61), 13, 2))
        FogliodiStampa.ShowTextAt(224, 337, FormattaADestra(Dato(62), 13, 2))
        FogliodiStampa.ShowTextAt(308, 337, FormattaADestra(Dato(63), 13, 2))
        FogliodiStampa.ShowTextAt(395, 337, FormattaADestra(Dato(64), 13, 2))

        FogliodiStampa.ShowTextAt(137, 363, FormattaADestra(Dato(65), 13, 2))
        FogliodiStampa.ShowTextAt(224, 363, FormattaADestra(Dato(66), 13, 2))
        FogliodiStampa.ShowTextAt(308, 363, FormattaADestra(Dato(67), 13, 2))
        FogliodiStampa.ShowTextAt(395, 363, FormattaADestra(Dato(68), 13, 2))
        ' In these code columns, "0" is cleared so that empty codes print as blank rather than as
        ' 0.
        If Dato(71) = "0" Then Dato(71) = ""
        FogliodiStampa.ShowTextAt(137, 387, Dato(71))
        FogliodiStampa.ShowTextAt(171, 387, FormattaADestra(Dato(72), 13, 2))
        If Dato(73) = "0" Then Dato(73) = ""
        FogliodiStampa.ShowTextAt(261, 387, Dato(73))
        FogliodiStampa.ShowTextAt(293, 387, FormattaADestra(Dato(74), 13, 2))
        If Dato(75) = "0" Then Dato(75) = ""
        FogliodiStampa.ShowTextAt(379, 387, Dato(75))
        FogliodiStampa.ShowTextAt(410, 387, FormattaADestra(Dato(76), 13, 2))
        If Dato(77) = "0" Then Dato(77) = ""
        FogliodiStampa.ShowTextAt(137, 411, Dato(77))
        FogliodiStampa.ShowTextAt(171, 411, FormattaADestra(Dato(78), 13, 2))
        If Dato(79) = "0" Then Dato(79) = ""
        FogliodiStampa.ShowTextAt(261, 411, Dato(79))
        FogliodiStampa.ShowTextAt(293, 411, FormattaADestra(Dato(80), 13, 2))
        If Dato(81) = "0" Then Dato(81) = ""
        FogliodiStampa.ShowTextAt(379, 411, Dato(81))
        FogliodiStampa.ShowTextAt(410, 411, FormattaADestra(Dato(82), 13, 2))


        FogliodiStampa.ShowTextAt(142, 436, FormattaADestra(Dato(101), 13, 2))
        FogliodiStampa.ShowTextAt(253, 436, FormattaADestra(Dato(102), 13, 2))
        FogliodiStampa.ShowTextAt(363, 436, FormattaADestra(Dato(103), 13, 2))

        FogliodiStampa.ShowTextAt(142, 459, FormattaADestra(Dato(104), 13, 2))
        FogliodiStampa.ShowTextAt(253, 459, FormattaADestra(Dato(105), 13, 2))
        FogliodiStampa.ShowTextAt(363, 459, FormattaADestra(Dato(106), 13, 2))
        FogliodiStampa.ShowTextAt(482, 459, FormattaADestra(Dato(107), 13, 2))

        FogliodiStampa.ShowTextAt(142, 484, FormattaADestra(Dato(108), 13, 2))
        FogliodiStampa.ShowTextAt(253, 484, FormattaADestra(Dato(109), 13, 2))
        FogliodiStampa.ShowTextAt(363, 484, FormattaADestra(Dato(110), 13, 2))

        FogliodiStampa.ShowTextAt(142, 507, FormattaADestra(Dato(111), 13, 2))
        FogliodiStampa.ShowTextAt(253, 507, FormattaADestra(Dato(112), 13, 2))
        FogliodiStampa.ShowTextAt(363, 507, FormattaADestra(Dato(113), 13, 2))
        FogliodiStampa.ShowTextAt(482, 507, FormattaADestra(Dato(114), 13, 2))

        FogliodiStampa.ShowTextAt(142, 531, Dato(115))
        FogliodiStampa.ShowTextAt(253, 531, Dato(116))
        FogliodiStampa.ShowTextAt(363, 531, FormattaADestra(Dato(117), 13, 2))
        FogliodiStampa.ShowTextAt(482, 531, FormattaADestra(Dato(118), 13, 2))

        FogliodiStampa.ShowTextAt(150, 567, Dato(119))
        FogliodiStampa.ShowTextAt(215, 567, FormattaADestra(Dato(120), 13, 2))
        FogliodiStampa.ShowTextAt(358, 567, FormattaADestra(Dato(121), 13, 2))

        FogliodiStampa.ShowTextAt(149, 605, Dato(141))
        FogliodiStampa.ShowTextAt(187, 605, FormattaADestra(Dato(142), 13, 2))
        FogliodiStampa.ShowTextAt(292, 605, FormattaADestra(Dato(143), 13, 2))
        FogliodiStampa.ShowTextAt(389, 605, FormattaADestra(Dato(144), 13, 2))

        If Len(Dato(145)) > 0 Then
            If Dato(145) = "X" Then
                FogliodiStampa.ShowTextAt(488, 605, "X")
                FogliodiStampa.ShowTextAt(508, 605, "X")
                FogliodiStampa.ShowTextAt(528, 605, "X")
            Else
                If IsDate(Dato(145)) Then
                    FogliodiStampa.ShowTextAt(488, 605, CDate(Dato(145)).Day)
                    FogliodiStampa.ShowTextAt(508, 605, CDate(Dato(145)).Month)
                    FogliodiStampa.ShowTextAt(528, 605, CDate(Dato(145)).Year)
                End If
            End If
        End If

        FogliodiStampa.ShowTextAt(150, 651, FormattaADestra(Dato(146), 13, 2))
        FogliodiStampa.ShowTextAt(245, 651, FormattaADestra(Dato(147), 13, 2))
        FogliodiStampa.ShowTextAt(345, 651, FormattaADestra(Dato(148), 13, 2))
        FogliodiStampa.ShowTextAt(444, 651, FormattaADestra(Dato(149), 13, 2))
        FogliodiStampa.ShowTextAt(544, 651, Dato(150))

        FogliodiStampa.ShowTextAt(150, 687, FormattaADestra(Dato(151), 13, 2))
        FogliodiStampa.ShowTextAt(245, 687, FormattaADestra(Dato(152), 13, 2))
        FogliodiStampa.ShowTextAt(345, 687, FormattaADestra(Dato(153), 13, 2))

        FogliodiStampa.ShowTextAt(150, 722, FormattaADestra(Dato(161), 10, 2))
        FogliodiStampa.ShowTextAt(230, 722, FormattaADestra(Dato(162), 13, 2))
        FogliodiStampa.ShowTextAt(315, 722, FormattaADestra(Dato(163), 13, 2))
        FogliodiStampa.ShowTextAt(402, 722, FormattaADestra(Dato(164), 13, 2))
        ' Slot 166 is printed as it stands, and again as an X below when it is true. In both cases
        ' the mark falls at the same position.
        FogliodiStampa.ShowTextAt(503, 722, Dato(166))


        FogliodiStampa.ShowTextAt(150, 759, FormattaADestra(Dato(171), 8, 2))
        FogliodiStampa.ShowTextAt(217, 759, FormattaADestra(Dato(172), 8, 2))
        FogliodiStampa.ShowTextAt(290, 759, FormattaADestra(Dato(173), 8, 2))
        FogliodiStampa.ShowTextAt(360, 759, FormattaADestra(Dato(174), 8, 2))
        FogliodiStampa.ShowTextAt(431, 759, FormattaADestra(Dato(175), 8, 2))

        FogliodiStampa.ShowTextAt(150, 806, FormattaADestra(Dato(184), 13, 2))
        FogliodiStampa.ShowTextAt(252, 806, FormattaADestra(Dato(186), 13, 2))
        If Dato(166) <> "X" Then
            If Len(Dato(166)) > 0 AndAlso Dato(166) = True Then
                FogliodiStampa.ShowTextAt(503, 722, "X")
            End If
        Else
            FogliodiStampa.ShowTextAt(503, 722, "X")
        End If
        ' There is no length check before this comparison. Slot 191 must hold "X" or text that
        ' converts to a Boolean.
        If Dato(191) <> "X" Then
            If Dato(191) = True Then
                FogliodiStampa.ShowTextAt(390, 806, "X")
            End If
        Else
            FogliodiStampa.ShowTextAt(390, 806, "X")
        End If

        FogliodiStampa.ShowTextAt(433, 806, Dato(192))


        SalvaFile(FogliodiStampa)
    End Sub


    ''' <summary>
    ''' Draws page 5 from template 5. Dato holds slots 200 to 413 from G2. DatoG holds the 67 grid
    ''' slots from the DB801 to DB810 columns.
    ''' </summary>
    Sub CreaFoglio5(ByVal Dato() As String, ByVal DatoG() As String, ByVal PROGRESSIVO As String, ByVal MODULO As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        Dim DD1 As String = ""
        Dim DD2 As String = ""
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\5.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        FogliodiStampa.ShowTextAt(128, 27, Dato(200))
        If Len(MODULO) = 2 Then
            DD1 = Mid(MODULO, 1, 1)
            DD2 = Mid(MODULO, 2, 1)

            FogliodiStampa.ShowTextAt(544, 27, DD1)
            FogliodiStampa.ShowTextAt(560, 27, DD2)
        Else
            If Len(MODULO) = 1 Then
                DD1 = Mid(MODULO, 1, 1)
                FogliodiStampa.ShowTextAt(560, 27, DD1)
            End If
        End If

        FogliodiStampa.ShowTextAt(143, 85, FormattaADestra(Dato(201), 10, 2))
        FogliodiStampa.ShowTextAt(237, 85, FormattaADestra(Dato(202), 10, 2))
        FogliodiStampa.ShowTextAt(324, 85, FormattaADestra(Dato(203), 10, 2))
        ' Slot 204 is a checkbox: an X is printed for "X" or for text that converts to True.
        If Len(Dato(204)) > 0 Then
            If Dato(204) = "X" Then
                FogliodiStampa.ShowTextAt(438, 85, "X")
            Else
                If Dato(204) = True Then
                    FogliodiStampa.ShowTextAt(438, 85, "X")
                End If
            End If
        End If
        FogliodiStampa.ShowTextAt(496, 85, FormattaADestra(Dato(205), 10, 2))

        FogliodiStampa.ShowTextAt(143, 123, FormattaADestra(Dato(221), 15, 2))
        FogliodiStampa.ShowTextAt(237, 123, FormattaADestra(Dato(222), 21, 2))
        FogliodiStampa.ShowTextAt(380, 123, FormattaADestra(Dato(223), 15, 2))


        FogliodiStampa.ShowTextAt(143, 160, FormattaADestra(Dato(241), 15, 2))
        FogliodiStampa.ShowTextAt(250, 160, FormattaADestra(Dato(242), 15, 2))
        FogliodiStampa.ShowTextAt(360, 160, FormattaADestra(Dato(243), 15, 2))
        FogliodiStampa.ShowTextAt(468, 160, FormattaADestra(Dato(244), 15, 2))


        FogliodiStampa.ShowTextAt(143, 183, FormattaADestra(Dato(245), 15, 2))
        FogliodiStampa.ShowTextAt(273, 183, FormattaADestra(Dato(246), 15, 2))

        FogliodiStampa.ShowTextAt(143, 243, FormattaADestra(Dato(261), 13, 2))
        FogliodiStampa.ShowTextAt(250, 243, FormattaADestra(Dato(262), 13, 2))
        FogliodiStampa.ShowTextAt(380, 243, FormattaADestra(Dato(263), 10, 2))
        FogliodiStampa.ShowTextAt(490, 243, FormattaADestra(Dato(264), 13, 2))


        FogliodiStampa.ShowTextAt(143, 292, FormattaADestra(Dato(301), 13, 2))
        FogliodiStampa.ShowTextAt(250, 292, FormattaADestra(Dato(302), 13, 2))
        FogliodiStampa.ShowTextAt(380, 292, FormattaADestra(Dato(303), 13, 2))
        FogliodiStampa.ShowTextAt(490, 292, FormattaADestra(Dato(304), 13, 2))

        FogliodiStampa.ShowTextAt(143, 315, Dato(305))

        FogliodiStampa.ShowTextAt(143, 351, FormattaADestra(Dato(308), 15, 2))
        FogliodiStampa.ShowTextAt(250, 351, FormattaADestra(Dato(309), 15, 2))
        FogliodiStampa.ShowTextAt(380, 351, FormattaADestra(Dato(310), 13, 2))
        FogliodiStampa.ShowTextAt(490, 351, FormattaADestra(Dato(311), 13, 2))

        FogliodiStampa.ShowTextAt(143, 374, FormattaADestra(Dato(312), 15, 2))
        FogliodiStampa.ShowTextAt(250, 374, FormattaADestra(Dato(313), 15, 2))
        FogliodiStampa.ShowTextAt(380, 374, FormattaADestra(Dato(314), 13, 2))

        FogliodiStampa.ShowTextAt(143, 402, FormattaADestra(Dato(315), 13, 2))
        FogliodiStampa.ShowTextAt(239, 402, FormattaADestra(Dato(316), 13, 2))
        FogliodiStampa.ShowTextAt(330, 402, FormattaADestra(Dato(317), 13, 2))

        FogliodiStampa.ShowTextAt(143, 447, FormattaADestra(Dato(323), 13, 2))
        FogliodiStampa.ShowTextAt(239, 447, FormattaADestra(Dato(324), 13, 2))
        ' Slot 326 holds the X mark set by IniziaStampa when DB001326 is true.
        FogliodiStampa.ShowTextAt(330, 447, Dato(326))
        FogliodiStampa.ShowTextAt(335, 447, FormattaADestra(Dato(327), 15, 2))

        FogliodiStampa.ShowTextAt(143, 484, FormattaADestra(Dato(328), 15, 2))
        FogliodiStampa.ShowTextAt(250, 484, FormattaADestra(Dato(329), 15, 2))
        FogliodiStampa.ShowTextAt(380, 484, FormattaADestra(Dato(330), 13, 2))
        FogliodiStampa.ShowTextAt(490, 484, FormattaADestra(Dato(331), 13, 2))

        FogliodiStampa.ShowTextAt(143, 529, FormattaADestra(Dato(401), 13, 2))
        FogliodiStampa.ShowTextAt(231, 529, FormattaADestra(Dato(402), 13, 2))
        FogliodiStampa.ShowTextAt(317, 529, FormattaADestra(Dato(403), 13, 2))
        FogliodiStampa.ShowTextAt(403, 529, FormattaADestra(Dato(404), 13, 2))
        FogliodiStampa.ShowTextAt(491, 529, FormattaADestra(Dato(405), 13, 2))
        FogliodiStampa.ShowTextAt(143, 554, FormattaADestra(Dato(406), 13, 2))
        FogliodiStampa.ShowTextAt(231, 554, FormattaADestra(Dato(407), 13, 2))
        FogliodiStampa.ShowTextAt(317, 554, FormattaADestra(Dato(408), 13, 2))
        FogliodiStampa.ShowTextAt(403, 554, FormattaADestra(Dato(409), 13, 2))
        FogliodiStampa.ShowTextAt(491, 554, FormattaADestra(Dato(410), 13, 2))
        FogliodiStampa.ShowTextAt(143, 578, FormattaADestra(Dato(411), 13, 2))
        FogliodiStampa.ShowTextAt(231, 578, FormattaADestra(Dato(412), 13, 2))
        FogliodiStampa.ShowTextAt(317, 578, FormattaADestra(Dato(413), 13, 2))

        ' Normalizes the grid before drawing. The code and amount slots turn "0" into blank. The
        ' flag slots 1, 10, 18 and every eighth slot after that become "X" or blank. A true flag
        ' stored as "True" therefore prints as X.
        For A = 1 To 67 Step 1
            Select Case A
                Case 3, 7, 8, 9, 15, 16, 17, 23, 24, 25, 31, 32, 33, 39, 40, 41, 47, 48, 49, 55, 56, 57, 63, 64, 65
                    If DatoG(A) = "0" Then
                        DatoG(A) = ""
                    End If
                Case 1, 10, 18, 26, 34, 42, 50, 58, 66
                    ' The string "0" is converted to a number for the comparison, so this is a
                    ' test that the length is greater than zero.
                    If Len(DatoG(A)) > "0" Then
                        If DatoG(A) <> "X" Then
                            If DatoG(A) = True Then
                                DatoG(A) = "X"
                            Else
                                DatoG(A) = ""
                            End If
                        End If

                    End If
            End Select
        Next

        ' Row 1 holds only the three DB801 slots. Row 2, the DB802 block, has no box at x=176,
        ' because DB802 has only the F and D choices.
        FogliodiStampa.ShowTextAt(140, 616, DatoG(1))
        FogliodiStampa.ShowTextAt(242, 616, DatoG(2))
        FogliodiStampa.ShowTextAt(435, 616, DatoG(3))

        FogliodiStampa.ShowTextAt(140, 627, DatoG(4))
        FogliodiStampa.ShowTextAt(214, 627, DatoG(5))
        FogliodiStampa.ShowTextAt(242, 627, DatoG(6))
        FogliodiStampa.ShowTextAt(435, 627, DatoG(7))
        FogliodiStampa.ShowTextAt(473, 627, DatoG(8))
        ' Column x=500 receives the slot chosen from the B07 or A07 values, passed through
        ' FormattaADestra like the other amounts.
        FogliodiStampa.ShowTextAt(500, 627, FormattaADestra(DatoG(9), 1, 3))
        FogliodiStampa.ShowTextAt(545, 627, DatoG(10))

        ' Each row from here on covers one DB80k block of eight slots. Rows step down about 12
        ' points, from y=639 for slots 11 to 18 to y=710 for slots 59 to 66.
        FogliodiStampa.ShowTextAt(140, 639, DatoG(11))
        FogliodiStampa.ShowTextAt(176, 639, DatoG(12))
        FogliodiStampa.ShowTextAt(214, 639, DatoG(13))
        FogliodiStampa.ShowTextAt(242, 639, DatoG(14))
        FogliodiStampa.ShowTextAt(435, 639, DatoG(15))
        FogliodiStampa.ShowTextAt(473, 639, DatoG(16))
        FogliodiStampa.ShowTextAt(500, 639, FormattaADestra(DatoG(17), 1, 3))
        FogliodiStampa.ShowTextAt(545, 639, DatoG(18))

        FogliodiStampa.ShowTextAt(140, 652, DatoG(19))
        FogliodiStampa.ShowTextAt(176, 652, DatoG(20))
        FogliodiStampa.ShowTextAt(214, 652, DatoG(21))
        FogliodiStampa.ShowTextAt(242, 652, DatoG(22))
        FogliodiStampa.ShowTextAt(435, 652, DatoG(23))
        FogliodiStampa.ShowTextAt(473, 652, DatoG(24))
        FogliodiStampa.ShowTextAt(500, 652, FormattaADestra(DatoG(25), 1, 3))
        FogliodiStampa.ShowTextAt(545, 652, DatoG(26))

        FogliodiStampa.ShowTextAt(140, 663, DatoG(27))
        FogliodiStampa.ShowTextAt(176, 663, DatoG(28))
        FogliodiStampa.ShowTextAt(214, 663, DatoG(29))
        FogliodiStampa.ShowTextAt(242, 663, DatoG(30))
        FogliodiStampa.ShowTextAt(435, 663, DatoG(31))
        FogliodiStampa.ShowTextAt(473, 663, DatoG(32))
        FogliodiStampa.ShowTextAt(500, 663, FormattaADestra(DatoG(33), 1, 3))
        FogliodiStampa.ShowTextAt(545, 663, DatoG(34))

        FogliodiStampa.ShowTextAt(140, 674, DatoG(35))
        FogliodiStampa.ShowTextAt(176, 674, DatoG(36))
        FogliodiStampa.ShowTextAt(214, 674, DatoG(37))
        FogliodiStampa.ShowTextAt(242, 674, DatoG(38))
        FogliodiStampa.ShowTextAt(435, 674, DatoG(39))
        FogliodiStampa.ShowTextAt(473, 674, DatoG(40))
        FogliodiStampa.ShowTextAt(500, 674, FormattaADestra(DatoG(41), 1, 3))
        FogliodiStampa.ShowTextAt(545, 674, DatoG(42))

        FogliodiStampa.ShowTextAt(140, 685, DatoG(43))
        FogliodiStampa.ShowTextAt(176, 685, DatoG(44))
        FogliodiStampa.ShowTextAt(214, 685, DatoG(45))
        FogliodiStampa.ShowTextAt(242, 685, DatoG(46))
        FogliodiStampa.ShowTextAt(435, 685, DatoG(47))
        FogliodiStampa.ShowTextAt(473, 685, DatoG(48))
        FogliodiStampa.ShowTextAt(500, 685, FormattaADestra(DatoG(49), 1, 3))
        FogliodiStampa.ShowTextAt(545, 685, DatoG(50))

        FogliodiStampa.ShowTextAt(140, 698, DatoG(51))
        FogliodiStampa.ShowTextAt(176, 698, DatoG(52))
        FogliodiStampa.ShowTextAt(214, 698, DatoG(53))
        FogliodiStampa.ShowTextAt(242, 698, DatoG(54))
        FogliodiStampa.ShowTextAt(435, 698, DatoG(55))
        FogliodiStampa.ShowTextAt(473, 698, DatoG(56))
        FogliodiStampa.ShowTextAt(500, 698, FormattaADestra(DatoG(57), 1, 3))
        FogliodiStampa.ShowTextAt(545, 698, DatoG(58))

        FogliodiStampa.ShowTextAt(140, 710, DatoG(59))
        FogliodiStampa.ShowTextAt(176, 710, DatoG(60))
        FogliodiStampa.ShowTextAt(214, 710, DatoG(61))
        FogliodiStampa.ShowTextAt(242, 710, DatoG(62))
        FogliodiStampa.ShowTextAt(435, 710, DatoG(63))
        FogliodiStampa.ShowTextAt(473, 710, DatoG(64))
        FogliodiStampa.ShowTextAt(500, 710, FormattaADestra(DatoG(65), 1, 3))
        FogliodiStampa.ShowTextAt(545, 710, DatoG(66))

        FogliodiStampa.ShowTextAt(388, 724, DatoG(67))

        SalvaFile(FogliodiStampa)


    End Sub


    ''' <summary>
    ''' Draws page 6 from template 6, one per G2 row. Foglio7 was trimmed before this call, which
    ''' the "X" comparisons and the per-character reads below depend on.
    ''' </summary>
    Sub CreaFoglio6(ByVal Dato() As String, ByVal PROGRESSIVO As String, ByVal MODULO As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        Dim DD1 As String = ""
        Dim DD2 As String = ""
        Dim I As Integer
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\6.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        FogliodiStampa.ShowTextAt(128, 27, Dato(0))
        If Len(MODULO) = 2 Then
            DD1 = Mid(MODULO, 1, 1)
            DD2 = Mid(MODULO, 2, 1)

            FogliodiStampa.ShowTextAt(544, 27, DD1)
            FogliodiStampa.ShowTextAt(560, 27, DD2)
        Else
            If Len(MODULO) = 1 Then
                DD1 = Mid(MODULO, 1, 1)
                FogliodiStampa.ShowTextAt(560, 27, DD1)
            End If
        End If

        FogliodiStampa.ShowTextAt(131, 74, Dato(1))
        ' Slots 2 and 3 are checkboxes. Each prints an X when it holds "X" or text that converts
        ' to True.
        If Len(Dato(2)) > 0 Then
            If Dato(2) = "X" Then
                FogliodiStampa.ShowTextAt(233, 74, "X")
            Else
                If Dato(2) = True Then
                    FogliodiStampa.ShowTextAt(233, 74, "X")
                End If
            End If
        End If

        If Len(Dato(3)) > 0 Then
            If Dato(3) = "X" Then
                FogliodiStampa.ShowTextAt(269, 74, "X")
            Else
                If Dato(3) = True Then
                    FogliodiStampa.ShowTextAt(269, 74, "X")
                End If
            End If
        End If
        FogliodiStampa.ShowTextAt(311, 74, FormattaADestra(Dato(4), 13, 2))
        FogliodiStampa.ShowTextAt(411, 74, FormattaADestra(Dato(5), 13, 2))
        FogliodiStampa.ShowTextAt(493, 74, FormattaADestra(Dato(6), 13, 2))

        If Len(Dato(7)) > 0 Then
            If Dato(7) = "X" Then
                FogliodiStampa.ShowTextAt(372, 110, Dato(7))
            Else
                If Dato(7) = True Then
                    FogliodiStampa.ShowTextAt(372, 110, "X")
                End If
            End If
        End If
        Dim POSIZ As Int16 = 0
        ' Slot 8 is a twelve-character string of 0 and 1. Each "1" places an X in the box at the
        ' matching position: "100000000001" marks x=394 and x=550. In test mode, "X" becomes
        ' twelve 1s so that every box is marked.
        If Dato(8) = "X" Then Dato(8) = "111111111111"
        For I = 1 To 12 Step 1
            If Mid(Dato(8), I, 1) = "1" Then
                Select Case I
                    Case 1
                        POSIZ = 394
                    Case 2
                        POSIZ = 407
                    Case 3
                        POSIZ = 423
                    Case 4
                        POSIZ = 435
                    Case 5
                        POSIZ = 450
                    Case 6
                        POSIZ = 466
                    Case 7
                        POSIZ = 478
                    Case 8
                        POSIZ = 493
                    Case 9
                        POSIZ = 508
                    Case 10
                        POSIZ = 523
                    Case 11
                        POSIZ = 536
                    Case 12
                        POSIZ = 550
                End Select
                FogliodiStampa.ShowTextAt(POSIZ, 110, "X")
            End If
        Next
        FogliodiStampa.ShowTextAt(131, 147, FormattaADestra(Dato(9), 13, 2))
        FogliodiStampa.ShowTextAt(245, 147, FormattaADestra(Dato(10), 13, 2))
        FogliodiStampa.ShowTextAt(353, 147, FormattaADestra(Dato(11), 13, 2))
        FogliodiStampa.ShowTextAt(459, 147, FormattaADestra(Dato(12), 13, 2))

        If Len(Dato(13)) > 0 Then
            If Dato(13) = "X" Then
                FogliodiStampa.ShowTextAt(372, 182, Dato(13))
            Else
                If Dato(13) = True Then
                    FogliodiStampa.ShowTextAt(372, 182, "X")
                End If
            End If
        End If

        ' Same twelve-box pattern for slot 14, on the row at y=182.
        If Dato(14) = "X" Then Dato(14) = "111111111111"
        For I = 1 To 12 Step 1
            If Mid(Dato(14), I, 1) = "1" Then
                Select Case I
                    Case 1
                        POSIZ = 394
                    Case 2
                        POSIZ = 407
                    Case 3
                        POSIZ = 423
                    Case 4
                        POSIZ = 435
                    Case 5
                        POSIZ = 450
                    Case 6
                        POSIZ = 466
                    Case 7
                        POSIZ = 478
                    Case 8
                        POSIZ = 493
                    Case 9
                        POSIZ = 508
                    Case 10
                        POSIZ = 523
                    Case 11
                        POSIZ = 536
                    Case 12
                        POSIZ = 550
                End Select
                FogliodiStampa.ShowTextAt(POSIZ, 182, "X")
            End If
        Next
        FogliodiStampa.ShowTextAt(131, 220, Dato(15))
        FogliodiStampa.ShowTextAt(257, 220, Dato(16))
        FogliodiStampa.ShowTextAt(354, 220, Dato(17))
        ' Slots 18 to 21 print blank instead of "0".
        If Dato(18) = "0" Then Dato(18) = ""
        If Dato(19) = "0" Then Dato(19) = ""
        If Dato(20) = "0" Then Dato(20) = ""
        If Dato(21) = "0" Then Dato(21) = ""
        FogliodiStampa.ShowTextAt(417, 220, Dato(18))
        FogliodiStampa.ShowTextAt(436, 220, Dato(19))
        FogliodiStampa.ShowTextAt(475, 220, Dato(20))
        FogliodiStampa.ShowTextAt(488, 220, Dato(21))
        FogliodiStampa.ShowTextAt(524, 220, Dato(22))

        FogliodiStampa.ShowTextAt(131, 256, FormattaADestra(Dato(23), 13, 2))
        FogliodiStampa.ShowTextAt(226, 256, FormattaADestra(Dato(24), 13, 2))
        FogliodiStampa.ShowTextAt(312, 256, FormattaADestra(Dato(25), 13, 2))
        FogliodiStampa.ShowTextAt(407, 256, FormattaADestra(Dato(26), 13, 2))
        FogliodiStampa.ShowTextAt(494, 256, FormattaADestra(Dato(27), 13, 2))

        FogliodiStampa.ShowTextAt(131, 293, FormattaADestra(Dato(28), 13, 2))
        FogliodiStampa.ShowTextAt(226, 293, FormattaADestra(Dato(29), 13, 2))
        FogliodiStampa.ShowTextAt(312, 293, FormattaADestra(Dato(30), 13, 2))
        FogliodiStampa.ShowTextAt(407, 293, FormattaADestra(Dato(31), 13, 2))
        FogliodiStampa.ShowTextAt(494, 293, FormattaADestra(Dato(32), 13, 2))

        If Len(Dato(33)) > 0 Then
            If Dato(33) = "X" Then
                FogliodiStampa.ShowTextAt(372, 326, Dato(33))
            Else
                If Dato(33) = True Then
                    FogliodiStampa.ShowTextAt(372, 326, "X")
                End If
            End If
        End If

        ' Same twelve-box pattern for slot 34, on the row at y=326.
        POSIZ = 0
        If Dato(34) = "X" Then Dato(34) = "111111111111"
        For I = 1 To 12 Step 1
            If Mid(Dato(34), I, 1) = "1" Then
                Select Case I
                    Case 1
                        POSIZ = 394
                    Case 2
                        POSIZ = 407
                    Case 3
                        POSIZ = 423
                    Case 4
                        POSIZ = 435
                    Case 5
                        POSIZ = 450
                    Case 6
                        POSIZ = 466
                    Case 7
                        POSIZ = 478
                    Case 8
                        POSIZ = 493
                    Case 9
                        POSIZ = 508
                    Case 10
                        POSIZ = 523
                    Case 11
                        POSIZ = 536
                    Case 12
                        POSIZ = 550
                End Select
                FogliodiStampa.ShowTextAt(POSIZ, 326, "X")
            End If
        Next

        FogliodiStampa.ShowTextAt(134, 363, Dato(35))
        ' Slot 36 is drawn one character per box, at 11 unevenly spaced positions. A shorter value
        ' leaves the remaining boxes empty, because Mid past the end returns empty text.
        If Dato(36) = "X" Then Dato(36) = "XXXXXXXXXXX"
        POSIZ = 164
        If Len(Dato(36)) > 0 Then
            FogliodiStampa.ShowTextAt(164, 363, Mid(Dato(36), 1, 1))
            FogliodiStampa.ShowTextAt(175, 363, Mid(Dato(36), 2, 1))
            FogliodiStampa.ShowTextAt(193, 363, Mid(Dato(36), 3, 1))
            FogliodiStampa.ShowTextAt(209, 363, Mid(Dato(36), 4, 1))
            FogliodiStampa.ShowTextAt(222, 363, Mid(Dato(36), 5, 1))
            FogliodiStampa.ShowTextAt(237, 363, Mid(Dato(36), 6, 1))
            FogliodiStampa.ShowTextAt(251, 363, Mid(Dato(36), 7, 1))
            FogliodiStampa.ShowTextAt(265, 363, Mid(Dato(36), 8, 1))
            FogliodiStampa.ShowTextAt(278, 363, Mid(Dato(36), 9, 1))
            FogliodiStampa.ShowTextAt(294, 363, Mid(Dato(36), 10, 1))
            FogliodiStampa.ShowTextAt(307, 363, Mid(Dato(36), 11, 1))
        End If
        ' Slashes are removed, and a four-character result is printed as two pairs: "12/34"
        ' becomes "1234", with "12" at x=339 and "34" at x=358. Any other length prints nothing.
        Dato(37) = Replace(Dato(37), "/", "")
        Dato(38) = Replace(Dato(38), "/", "")
        If Dato(37) = "X" Then
            FogliodiStampa.ShowTextAt(339, 363, "XX")
            FogliodiStampa.ShowTextAt(358, 363, "XX")
        Else
            If Len(Dato(37)) = 4 Then
                FogliodiStampa.ShowTextAt(339, 363, Mid(Dato(37), 1, 2))
                FogliodiStampa.ShowTextAt(358, 363, Mid(Dato(37), 3, 2))
            End If
        End If
        If Dato(38) = "X" Then
            FogliodiStampa.ShowTextAt(410, 363, "XX")
            FogliodiStampa.ShowTextAt(428, 363, "XX")

        Else
            If Len(Dato(38)) = 4 Then
                FogliodiStampa.ShowTextAt(410, 363, Mid(Dato(38), 1, 2))
                FogliodiStampa.ShowTextAt(428, 363, Mid(Dato(38), 3, 2))
            End If
        End If

        FogliodiStampa.ShowTextAt(480, 363, Dato(39))
        FogliodiStampa.ShowTextAt(548, 363, Dato(40))
        ' Prints the annotation on four lines of 70 characters each. Any drawing error is ignored,
        ' so the page is still saved.
        Try

            FogliodiStampa.ShowTextAt(128, 390, Mid(Dato(41), 1, 70))
            FogliodiStampa.ShowTextAt(128, 400, Mid(Dato(41), 71, 70))
            FogliodiStampa.ShowTextAt(128, 410, Mid(Dato(41), 141, 70))
            FogliodiStampa.ShowTextAt(128, 420, Mid(Dato(41), 211, 70))

        Catch ex As Exception

        End Try

        SalvaFile(FogliodiStampa)


    End Sub


    ''' <summary>
    ''' Draws page 7 from template 7, one per H row. Amounts go through FormattaADestra, and the "0"
    ''' code in slot 6 prints blank.
    ''' </summary>
    Sub CreaFoglio7(ByVal Dato() As String, ByVal PROGRESSIVO As String, ByVal MODULO As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer
        Dim DD1 As String = ""
        Dim DD2 As String = ""
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\7.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        FogliodiStampa.ShowTextAt(128, 27, Dato(0))
        If Len(MODULO) = 2 Then
            DD1 = Mid(MODULO, 1, 1)
            DD2 = Mid(MODULO, 2, 1)

            FogliodiStampa.ShowTextAt(544, 27, DD1)
            FogliodiStampa.ShowTextAt(560, 27, DD2)
        Else
            If Len(MODULO) = 1 Then
                DD1 = Mid(MODULO, 1, 1)
                FogliodiStampa.ShowTextAt(560, 27, DD1)
            End If
        End If

        FogliodiStampa.ShowTextAt(139, 120, Dato(1))
        FogliodiStampa.ShowTextAt(174, 159, Dato(2))
        FogliodiStampa.ShowTextAt(227, 159, Dato(3))
        FogliodiStampa.ShowTextAt(320, 159, FormattaADestra(Dato(4), 15, 2))
        FogliodiStampa.ShowTextAt(465, 159, FormattaADestra(Dato(5), 15, 2))
        If Dato(6) = "0" Then Dato(6) = ""
        FogliodiStampa.ShowTextAt(135, 196, Dato(6))
        FogliodiStampa.ShowTextAt(174, 196, FormattaADestra(Dato(7), 15, 2))
        FogliodiStampa.ShowTextAt(320, 196, FormattaADestra(Dato(8), 15, 2))
        FogliodiStampa.ShowTextAt(465, 196, FormattaADestra(Dato(9), 15, 2))

        FogliodiStampa.ShowTextAt(174, 233, FormattaADestra(Dato(10), 15, 2))
        FogliodiStampa.ShowTextAt(320, 233, FormattaADestra(Dato(11), 15, 2))
        FogliodiStampa.ShowTextAt(465, 233, FormattaADestra(Dato(12), 15, 2))

        FogliodiStampa.ShowTextAt(174, 269, FormattaADestra(Dato(13), 15, 2))
        FogliodiStampa.ShowTextAt(320, 269, FormattaADestra(Dato(14), 15, 2))
        FogliodiStampa.ShowTextAt(465, 269, FormattaADestra(Dato(15), 15, 2))

        FogliodiStampa.ShowTextAt(174, 304, FormattaADestra(Dato(16), 15, 2))
        FogliodiStampa.ShowTextAt(320, 304, FormattaADestra(Dato(17), 15, 2))
        FogliodiStampa.ShowTextAt(465, 304, FormattaADestra(Dato(18), 15, 2))

        FogliodiStampa.ShowTextAt(174, 340, FormattaADestra(Dato(19), 15, 2))
        FogliodiStampa.ShowTextAt(320, 340, FormattaADestra(Dato(20), 15, 2))
        FogliodiStampa.ShowTextAt(465, 340, FormattaADestra(Dato(21), 15, 2))

        FogliodiStampa.ShowTextAt(174, 373, FormattaADestra(Dato(22), 15, 2))
        FogliodiStampa.ShowTextAt(320, 373, FormattaADestra(Dato(23), 15, 2))

        SalvaFile(FogliodiStampa)


    End Sub

    ''' <summary>
    ''' Draws page 8 from the employee's page 3 values. It stops when slot 1, the company CF, is
    ''' empty. Only slots 1 and 12 to 20 are printed: company CF, employee CF, surname, name, sex,
    ''' birth date and birthplace.
    ''' </summary>
    Sub CreaFoglio8(ByVal Dato() As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer = 0
        Dim DD1 As String = ""
        Dim DD2 As String = ""
        If Len(Dato(1)) = 0 Then
            Exit Sub
        End If
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\8.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        FogliodiStampa.ShowTextAt(108, 158, Dato(1))


        FogliodiStampa.ShowTextAt(108, 230, Dato(12))
        FogliodiStampa.ShowTextAt(108, 280, Dato(13))
        FogliodiStampa.ShowTextAt(320, 280, Dato(14))
        FogliodiStampa.ShowTextAt(542, 280, Dato(15))
        FogliodiStampa.ShowTextAt(108, 330, Dato(16))
        FogliodiStampa.ShowTextAt(151, 330, Dato(17))
        FogliodiStampa.ShowTextAt(180, 330, Dato(18))
        FogliodiStampa.ShowTextAt(223, 330, Dato(19))
        FogliodiStampa.ShowTextAt(519, 330, Dato(20))


        SalvaFile(FogliodiStampa)


    End Sub

    ''' <summary>
    ''' Draws page 9 with only the employee CF. The parameter has the same name as the field and
    ''' hides it, so the array passed in is the one drawn, at x=92 plus 14 points per box.
    ''' </summary>
    Sub CreaFoglio9(ByVal CFSPEZZATO() As String)
        'CREA IL PDF DEL FRONTESPIZIO
        Dim FogliodiStampa As New PDFCreatorPilotLib.PDFDocument4
        Dim FontID As Integer = 0
        Dim PosX As Int16
        Dim DD1 As String = ""
        Dim DD2 As String = ""
        FogliodiStampa.SetLicenseData("YOUR_LICENSE_NAME", "YOUR_LICENSE_KEY")
        FogliodiStampa.Open(PathModelli & "\9.pdf")
        FontID = FogliodiStampa.AddFont("Lucida Console", False, False, False, False, PDFCreatorPilotLib.fontCharset.ftDefault)
        FogliodiStampa.UseFont(FontID, 8)
        PosX = 92
        'CF dell'azienda
        For I = 1 To 16 Step 1
            FogliodiStampa.ShowTextAt(PosX, 31, CFSPEZZATO(I))
            PosX = PosX + 14
        Next


        SalvaFile(FogliodiStampa)


    End Sub

End Class

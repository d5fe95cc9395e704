' Writes header-only CSV templates and imports CSV rows into frmModello, in two layouts chosen by
' optQuadroG (281 columns) or optQuadroH (45 columns). cmdGeneraFileEsempio writes the header
' line, and cmdImporta hands off to ImportaG or ImportaH. Those load the file with the Chilkat Csv
' reader, check the column count, and copy each row into the shared Dato array and the DB, DC or
' AU fields through TogliSpazi, VBL and CNumero. They then flag anomalies in Dato(24) and call
' frmModello.AggiungiRiga once per row. The header order written here must stay in step with the
' GetCell indexes in the importers. Runtime errors go to GestioneERRORE, which decides between
' resuming and ending the program.
Imports Janus.Windows.GridEX
Imports System.Text.UTF8Encoding
Imports System.IO
Imports Janus.Data
Imports System.Data.OleDb
Imports System.Text
Imports ADODB
Imports Chilkat
Public Class frmImportaCSV

    ''' <summary>
    ''' Builds an empty template whose single header line gives, column by column, the order the
    ''' matching importer reads. The selected option decides which layout is written, and the user
    ''' picks the target through SaveFileDialogCSV, starting in My Documents.
    ''' </summary>
    Private Sub cmdGeneraFileEsempio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGeneraFileEsempio.Click
        Dim tmDirectory As String = ""

        ' From here any runtime error jumps to gest_err. With Resume Next there, a failing
        ' statement is skipped and execution carries on with the next one.
        On Error GoTo gest_err

        If optQuadroG.Checked = True Then

            SaveFileDialogCSV.FileName = "G_dipendenti.csv"
            SaveFileDialogCSV.Title = "Crea file CSV"

            SaveFileDialogCSV.InitialDirectory() = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            ' Cancelling leaves before the form is disabled, so nothing has to be restored on that
            ' path.
            If SaveFileDialogCSV.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            tmDirectory = SaveFileDialogCSV.FileName

            If tmDirectory <> "" Then

                ' Disables the form and shows the wait cursor while writing; both are undone after
                ' the two option blocks.
                Me.Enabled = False
                Me.UseWaitCursor = True

                ' Removes an existing file of the same name first. The writer below also opens
                ' with append set to False, so old content is not kept either way.
                If File.Exists(tmDirectory) Then
                    Kill(tmDirectory)
                End If
                ' Encoding.UTF8 makes the StreamWriter put a UTF-8 byte-order mark before the
                ' first header. Every name goes out through Write and none through WriteLine, so
                ' the whole header is one line with no line terminator.
                Using sw As StreamWriter = New StreamWriter(tmDirectory, False, Encoding.UTF8)
                    ' Position here equals the GetCell index in ImportaG. 1CF through
                    ' 43ECODICESTATO are indexes 0 to 20 and land in Dato(1) to Dato(21). DB001001
                    ' is index 21, DC001001 is 238 and Annotazioni is 279. Moving or inserting a
                    ' name here without changing ImportaG shifts every later column.
                    sw.Write("1CF;")
                    sw.Write("2COGNOME;")
                    sw.Write("3NOME;")
                    sw.Write("4SESSO;")
                    sw.Write("5DATANASCITA;")
                    sw.Write("6COMUNENASCITA;")
                    sw.Write("7PRNASCITA;")
                    sw.Write("8CATECORIEPARTICOLARI;")
                    sw.Write("9EVENTIECCEZ;")
                    sw.Write("10CASIDIESCLUSIONE;")
                    sw.Write("20COMUNE2014;")
                    sw.Write("21PR2014;")
                    sw.Write("22CODICECOMUNE2014;")
                    sw.Write("23COMUNE2015;")
                    sw.Write("24PR2015;")
                    sw.Write("25CODICECOMUNE2015;")
                    sw.Write("30RCF;")
                    sw.Write("40ECF;")
                    sw.Write("41ELOCALITA;")
                    sw.Write("42EINDIRIZZO;")
                    sw.Write("43ECODICESTATO;")
                    sw.Write("DB001001;")
                    sw.Write("DB001002;")
                    sw.Write("DB001003;")
                    sw.Write("DB001004;")
                    sw.Write("DB001005;")
                    sw.Write("DB001006;")
                    sw.Write("DB001007;")
                    sw.Write("DB001008;")
                    sw.Write("DB001009;")
                    sw.Write("DB001010;")
                    sw.Write("DB001011;")
                    sw.Write("DB001012;")
                    sw.Write("DB001016;")
                    sw.Write("DB001017;")
                    sw.Write("DB001019;")
                    sw.Write("DB001020;")
                    sw.Write("DB001021;")
                    sw.Write("DB001023;")
                    sw.Write("DB001024;")
                    sw.Write("DB001031;")
                    sw.Write("DB001032;")
                    sw.Write("DB001033;")
                    sw.Write("DB001034;")
                    sw.Write("DB001035;")
                    sw.Write("DB001036;")
                    sw.Write("DB001037;")
                    sw.Write("DB001038;")
                    sw.Write("DB001051;")
                    sw.Write("DB001052;")
                    sw.Write("DB001053;")
                    sw.Write("DB001054;")
                    sw.Write("DB001055;")
                    sw.Write("DB001056;")
                    sw.Write("DB001057;")
                    sw.Write("DB001058;")
                    sw.Write("DB001061;")
                    sw.Write("DB001062;")
                    sw.Write("DB001063;")
                    sw.Write("DB001064;")
                    sw.Write("DB001065;")
                    sw.Write("DB001066;")
                    sw.Write("DB001067;")
                    sw.Write("DB001068;")
                    sw.Write("DB001071;")
                    sw.Write("DB001072;")
                    sw.Write("DB001073;")
                    sw.Write("DB001074;")
                    sw.Write("DB001075;")
                    sw.Write("DB001076;")
                    sw.Write("DB001077;")
                    sw.Write("DB001078;")
                    sw.Write("DB001079;")
                    sw.Write("DB001080;")
                    sw.Write("DB001081;")
                    sw.Write("DB001082;")
                    sw.Write("DB001101;")
                    sw.Write("DB001102;")
                    sw.Write("DB001103;")
                    sw.Write("DB001104;")
                    sw.Write("DB001105;")
                    sw.Write("DB001106;")
                    sw.Write("DB001107;")
                    sw.Write("DB001108;")
                    sw.Write("DB001109;")
                    sw.Write("DB001110;")
                    sw.Write("DB001111;")
                    sw.Write("DB001112;")
                    sw.Write("DB001113;")
                    sw.Write("DB001114;")
                    sw.Write("DB001115;")
                    sw.Write("DB001116;")
                    sw.Write("DB001117;")
                    sw.Write("DB001118;")
                    sw.Write("DB001119;")
                    sw.Write("DB001120;")
                    sw.Write("DB001121;")
                    sw.Write("DB001141;")
                    sw.Write("DB001142;")
                    sw.Write("DB001143;")
                    sw.Write("DB001144;")
                    sw.Write("DB001145;")
                    sw.Write("DB001146;")
                    sw.Write("DB001147;")
                    sw.Write("DB001148;")
                    sw.Write("DB001149;")
                    sw.Write("DB001150;")
                    sw.Write("DB001151;")
                    sw.Write("DB001152;")
                    sw.Write("DB001153;")
                    sw.Write("DB001161;")
                    sw.Write("DB001162;")
                    sw.Write("DB001163;")
                    sw.Write("DB001164;")
                    sw.Write("DB001166;")
                    sw.Write("DB001171;")
                    sw.Write("DB001172;")
                    sw.Write("DB001173;")
                    sw.Write("DB001174;")
                    sw.Write("DB001175;")
                    sw.Write("DB001184;")
                    sw.Write("DB001186;")
                    sw.Write("DB001191;")
                    sw.Write("DB001192;")
                    sw.Write("DB001201;")
                    sw.Write("DB001202;")
                    sw.Write("DB001203;")
                    sw.Write("DB001204;")
                    sw.Write("DB001205;")
                    sw.Write("DB001221;")
                    sw.Write("DB001222;")
                    sw.Write("DB001223;")
                    sw.Write("DB001241;")
                    sw.Write("DB001242;")
                    sw.Write("DB001243;")
                    sw.Write("DB001244;")
                    sw.Write("DB001245;")
                    sw.Write("DB001246;")
                    sw.Write("DB001261;")
                    sw.Write("DB001262;")
                    sw.Write("DB001263;")
                    sw.Write("DB001264;")
                    sw.Write("DB001301;")
                    sw.Write("DB001302;")
                    sw.Write("DB001303;")
                    sw.Write("DB001304;")
                    sw.Write("DB001305;")
                    sw.Write("DB001308;")
                    sw.Write("DB001309;")
                    sw.Write("DB001310;")
                    sw.Write("DB001311;")
                    sw.Write("DB001312;")
                    sw.Write("DB001313;")
                    sw.Write("DB001314;")
                    sw.Write("DB001315;")
                    sw.Write("DB001316;")
                    sw.Write("DB001317;")
                    sw.Write("DB001323;")
                    sw.Write("DB001324;")
                    sw.Write("DB001326;")
                    sw.Write("DB001327;")
                    sw.Write("DB001328;")
                    sw.Write("DB001329;")
                    sw.Write("DB001330;")
                    sw.Write("DB001331;")
                    sw.Write("DB001401;")
                    sw.Write("DB001402;")
                    sw.Write("DB001403;")
                    sw.Write("DB001404;")
                    sw.Write("DB001405;")
                    sw.Write("DB001406;")
                    sw.Write("DB001407;")
                    sw.Write("DB001408;")
                    sw.Write("DB001409;")
                    sw.Write("DB001410;")
                    sw.Write("DB001411;")
                    sw.Write("DB001412;")
                    sw.Write("DB001413;")
                    ' The DB8 groups from DB802 to DB809 each take seven columns in the same order
                    ' (001, 004, 005, 006, A07, B07, 008). For example, DB802001 is index 181 and
                    ' DB803001 is 188, while DB801 has only three columns and DB810001 one.
                    sw.Write("DB801001;")
                    sw.Write("DB801004;")
                    sw.Write("DB801005;")
                    sw.Write("DB802001;")
                    sw.Write("DB802004;")
                    sw.Write("DB802005;")
                    sw.Write("DB802006;")
                    sw.Write("DB802A07;")
                    sw.Write("DB802B07;")
                    sw.Write("DB802008;")
                    sw.Write("DB803001;")
                    sw.Write("DB803004;")
                    sw.Write("DB803005;")
                    sw.Write("DB803006;")
                    sw.Write("DB803A07;")
                    sw.Write("DB803B07;")
                    sw.Write("DB803008;")
                    sw.Write("DB804001;")
                    sw.Write("DB804004;")
                    sw.Write("DB804005;")
                    sw.Write("DB804006;")
                    sw.Write("DB804A07;")
                    sw.Write("DB804B07;")
                    sw.Write("DB804008;")
                    sw.Write("DB805001;")
                    sw.Write("DB805004;")
                    sw.Write("DB805005;")
                    sw.Write("DB805006;")
                    sw.Write("DB805A07;")
                    sw.Write("DB805B07;")
                    sw.Write("DB805008;")
                    sw.Write("DB806001;")
                    sw.Write("DB806004;")
                    sw.Write("DB806005;")
                    sw.Write("DB806006;")
                    sw.Write("DB806A07;")
                    sw.Write("DB806B07;")
                    sw.Write("DB806008;")
                    sw.Write("DB807001;")
                    sw.Write("DB807004;")
                    sw.Write("DB807005;")
                    sw.Write("DB807006;")
                    sw.Write("DB807A07;")
                    sw.Write("DB807B07;")
                    sw.Write("DB807008;")
                    sw.Write("DB808001;")
                    sw.Write("DB808004;")
                    sw.Write("DB808005;")
                    sw.Write("DB808006;")
                    sw.Write("DB808A07;")
                    sw.Write("DB808B07;")
                    sw.Write("DB808008;")
                    sw.Write("DB809001;")
                    sw.Write("DB809004;")
                    sw.Write("DB809005;")
                    sw.Write("DB809006;")
                    sw.Write("DB809A07;")
                    sw.Write("DB809B07;")
                    sw.Write("DB809008;")
                    sw.Write("DB810001;")
                    sw.Write("DC001001;")
                    sw.Write("DC001002;")
                    sw.Write("DC001003;")
                    sw.Write("DC001004;")
                    sw.Write("DC001005;")
                    sw.Write("DC001006;")
                    sw.Write("DC001007;")
                    sw.Write("DC001008;")
                    sw.Write("DC001009;")
                    sw.Write("DC001010;")
                    sw.Write("DC001011;")
                    sw.Write("DC001012;")
                    sw.Write("DC001013;")
                    sw.Write("DC001014;")
                    sw.Write("DC001015;")
                    sw.Write("DC001016;")
                    sw.Write("DC001017;")
                    sw.Write("DC001018;")
                    sw.Write("DC001A19;")
                    sw.Write("DC001B19;")
                    sw.Write("DC001020;")
                    sw.Write("DC001021;")
                    sw.Write("DC001022;")
                    sw.Write("DC001023;")
                    sw.Write("DC001024;")
                    sw.Write("DC001025;")
                    sw.Write("DC001026;")
                    sw.Write("DC001027;")
                    sw.Write("DC001028;")
                    sw.Write("DC001029;")
                    sw.Write("DC001030;")
                    sw.Write("DC001031;")
                    sw.Write("DC001032;")
                    sw.Write("DC001033;")
                    sw.Write("DC001034;")
                    sw.Write("DC001035;")
                    sw.Write("DC001036;")
                    sw.Write("DC001037;")
                    sw.Write("DC001038;")
                    sw.Write("DC001039;")
                    sw.Write("DC001040;")
                    ' Annotazioni is index 279. The next name, at index 280, is the 281st column,
                    ' which ImportaG reads into Dato(25) when the file has all 281 columns.
                    sw.Write("Annotazioni;")
                    ' The last name has no trailing semicolon, so the line holds 280 separators
                    ' and 281 columns, the count ImportaG expects.
                    sw.Write("ORDINE USO INTERNO")

                    sw.Close()

                End Using

            End If

        End If

        ' A separate If rather than ElseIf, so this block is tested whatever the G block did.
        If optQuadroH.Checked = True Then

            SaveFileDialogCSV.FileName = "H_autonomo.csv"
            SaveFileDialogCSV.Title = "Crea file CSV"

            SaveFileDialogCSV.InitialDirectory() = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            If SaveFileDialogCSV.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            tmDirectory = SaveFileDialogCSV.FileName

            If tmDirectory <> "" Then

                Me.Enabled = False
                Me.UseWaitCursor = True

                If File.Exists(tmDirectory) Then
                    Kill(tmDirectory)
                End If
                Using sw As StreamWriter = New StreamWriter(tmDirectory, False, Encoding.UTF8)
                    ' Indexes 0 to 20 repeat the G layout. AU001001 to AU001023 follow at 21 to
                    ' 43, and the closing name is index 44, giving the 45 columns ImportaH
                    ' expects.
                    sw.Write("1CF;")
                    sw.Write("2COGNOME;")
                    sw.Write("3NOME;")
                    sw.Write("4SESSO;")
                    sw.Write("5DATANASCITA;")
                    sw.Write("6COMUNENASCITA;")
                    sw.Write("7PRNASCITA;")
                    sw.Write("8CATECORIEPARTICOLARI;")
                    sw.Write("9EVENTIECCEZ;")
                    sw.Write("10CASIDIESCLUSIONE;")
                    sw.Write("20COMUNE2014;")
                    sw.Write("21PR2014;")
                    sw.Write("22CODICECOMUNE2014;")
                    sw.Write("23COMUNE2015;")
                    sw.Write("24PR2015;")
                    sw.Write("25CODICECOMUNE2015;")
                    sw.Write("30RCF;")
                    sw.Write("40ECF;")
                    sw.Write("41ELOCALITA;")
                    sw.Write("42EINDIRIZZO;")
                    sw.Write("43ECODICESTATO;")
                    sw.Write("AU001001;")
                    sw.Write("AU001002;")
                    sw.Write("AU001003;")
                    sw.Write("AU001004;")
                    sw.Write("AU001005;")
                    sw.Write("AU001006;")
                    sw.Write("AU001007;")
                    sw.Write("AU001008;")
                    sw.Write("AU001009;")
                    sw.Write("AU001010;")
                    sw.Write("AU001011;")
                    sw.Write("AU001012;")
                    sw.Write("AU001013;")
                    sw.Write("AU001014;")
                    sw.Write("AU001015;")
                    sw.Write("AU001016;")
                    sw.Write("AU001017;")
                    sw.Write("AU001018;")
                    sw.Write("AU001019;")
                    sw.Write("AU001020;")
                    sw.Write("AU001021;")
                    sw.Write("AU001022;")
                    sw.Write("AU001023;")
                    sw.Write("ORDINE USO INTERNO")

                    sw.Close()

                End Using

            End If


        End If

        ' Reached after both option blocks whenever the dialog was not cancelled. It also
        ' re-enables the form disabled above.
        MsgBox("Creazione file ultimata.", vbInformation, "Crea file")
        Me.Enabled = True
        Me.UseWaitCursor = False

        ' Stops the normal path from falling into the error handler below.
        Exit Sub

gest_err:
        ' GestioneERRORE gets the error number, description and a location string, and its answer
        ' decides the outcome. Any answer other than "N" resumes at the statement after the
        ' failing one, so a failed Write just loses that one header. "N" runs End, which stops the
        ' whole application at once.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - cmdGeneraFileEsempio_Click") <> "N" Then
            Resume Next
        Else
            End
        End If

    End Sub

  
    ''' <summary>
    ''' Runs the importer for whichever option is checked. The two tests are independent, and with
    ''' neither checked nothing is imported.
    ''' </summary>
    Private Sub cmdImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImporta.Click
        If optQuadroH.Checked = True Then
            ImportaH()
        End If
        If optQuadroG.Checked = True Then
            ImportaG()
        End If
    End Sub
    ''' <summary>
    ''' Imports the 45-column layout. Each CSV row becomes one row in frmModello with Dato(24) set
    ''' to True when any check below fails. Rows that fail are still added, not skipped.
    ''' </summary>
    Private Sub ImportaH()

        Dim csv As New Csv
        On Error GoTo gest_err

        Dim tsPathFile As String = My.Application.Info.DirectoryPath & "\"

        ' Must be set before LoadFile: when the box is checked, Chilkat takes the first line as
        ' column names, so it is not counted in NumRows or read as data.
        csv.HasColumnNames = chkIntestazioneSuPrimaRigaCSV.Checked
        OpenFileDialogCSV.Title = "Seleziona file CSV Quadro Lavoratori Automi"

        OpenFileDialogCSV.InitialDirectory() = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If OpenFileDialogCSV.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim tmDirectory As String = OpenFileDialogCSV.FileName

        ' On a load failure the reader's LastErrorText is shown. The form has not been disabled
        ' yet, so a plain exit is enough.
        Dim success As Boolean = csv.LoadFile(tmDirectory)
        If success <> True Then
            MsgBox(csv.LastErrorText, vbCritical, Me.Text)
            Exit Sub
        End If

        Me.Enabled = False
        Me.UseWaitCursor = True

        UiStatusBar1.Panels(0).Text = "Importazioni dati modello... Attendere."

        Dim NumRighe As Long = csv.NumRows
        Dim iRiga As Long = 0
        Dim NumColonne As Long = csv.NumColumns
        Dim NumCoonneFileExcelDaImportare As Integer = 45


        ' Both nested tests must fail for the file to be refused, so 45 and 44 columns are both
        ' accepted. A 44-column file only lacks the column read into Dato(25). With 43 columns the
        ' message reads "43 colonne invece che le 45", and the form is re-enabled before leaving.
        If NumColonne <> 45 Then
            If NumColonne <> 44 Then
                MsgBox("Nel file sono presenti " & NumColonne & " colonne invece che le " & NumCoonneFileExcelDaImportare & " richieste. File non conforme.", vbInformation, "Controllo")
                Me.UseWaitCursor = False
                Me.Enabled = True
                Exit Sub
            End If
        End If

        UiStatusBar1.Panels(1).Visible = True
        ' The progress bar runs from 0 to the row count and goes up by one per imported row.
        UiStatusBar1.Panels(1).ProgressBarMaxValue = NumRighe
        UiStatusBar1.Panels(1).ProgressBarMinValue = 0
        UiStatusBar1.Panels(1).ProgressBarValue = 0

        Dim KP As Long = 0
        Dim tmCFPrec As String = "0"

        ' A file with no data rows gives a loop from 0 to -1 that never runs. The filter and
        ' anomaly calls and the final message still follow.
        For iRiga = 0 To NumRighe - 1

            ' Called before any value of the row is assigned, so every assignment below is made
            ' after it.
            SvuotaDati(True)

            Dato(0) = "1"

            ' Text cells pass through TogliSpazi and are then cut by VBL to the field width. For
            ' example, " Rossi-Bianchi " becomes "RossiBianchi" in Dato(2), which fits in 24. A
            ' longer value is silently truncated.
            Dato(1) = VBL(TogliSpazi(csv.GetCell(iRiga, 0)), 16)
            Dato(2) = VBL(TogliSpazi(csv.GetCell(iRiga, 1)), 24)
            Dato(3) = VBL(TogliSpazi(csv.GetCell(iRiga, 2)), 20)
            Dato(4) = VBL(TogliSpazi(csv.GetCell(iRiga, 3)), 1)
            ' Only dots, dashes, colons, semicolons and commas are stripped. "12/03/1980" reaches
            ' Dato(5) and the IsDate check unchanged, while "12.03.1980" reaches them as
            ' "12031980".
            Dato(5) = VBL(TogliSpazi(csv.GetCell(iRiga, 4)), 10)
            Dato(6) = VBL(TogliSpazi(csv.GetCell(iRiga, 5)), 35)
            Dato(7) = VBL(TogliSpazi(csv.GetCell(iRiga, 6)), 2)
            Dato(8) = VBL(TogliSpazi(csv.GetCell(iRiga, 7)), 3)
            Dato(9) = VBL(TogliSpazi(csv.GetCell(iRiga, 8)), 1)

            Dato(10) = VBL(TogliSpazi(csv.GetCell(iRiga, 9)), 1)
            Dato(11) = VBL(TogliSpazi(csv.GetCell(iRiga, 10)), 35)
            Dato(12) = VBL(TogliSpazi(csv.GetCell(iRiga, 11)), 2)
            Dato(13) = VBL(TogliSpazi(csv.GetCell(iRiga, 12)), 4)
            Dato(14) = VBL(TogliSpazi(csv.GetCell(iRiga, 13)), 35)

            Dato(15) = VBL(TogliSpazi(csv.GetCell(iRiga, 14)), 2)
            Dato(16) = VBL(TogliSpazi(csv.GetCell(iRiga, 15)), 4)
            Dato(17) = VBL(TogliSpazi(csv.GetCell(iRiga, 16)), 16)
            Dato(18) = VBL(TogliSpazi(csv.GetCell(iRiga, 17)), 16)

            Dato(19) = VBL(TogliSpazi(csv.GetCell(iRiga, 18)), 40)
            Dato(20) = VBL(TogliSpazi(csv.GetCell(iRiga, 19)), 40)
            Dato(21) = VBL(TogliSpazi(csv.GetCell(iRiga, 20)), 16)

            ' These four values are the mirror image of ImportaG (there True, False, 1, 0).
            ' Together with NModuloQG = 0 and NModuloQH = 1, they set this row apart from a G row.
            Dato(22) = False
            Dato(23) = True


            Dato(25) = ""
            Dato(26) = 0
            Dato(27) = 1


            Dato(28) = "0"
            Dato(29) = "0"
            Dato(30) = "000000"

            ' These shared counters are passed to frmModello.AggiungiRiga for every row, so they
            ' are set anew on each pass.
            NModuloQG = 0
            NModuloQH = 1

            ' Dato(25) is already "" from above. It changes only when the file has the 45th column
            ' (index 44), so 44-column files leave it empty.
            If NumColonne = 45 Then
                Dato(25) = VBL(TogliSpazi(csv.GetCell(iRiga, 44)), 16) 'STATO ESTERO
            End If

            ' AU001001 keeps at most two characters and AU001002 four. AU001003 is whatever
            ' DaXABoolean returns for the first character of the cell.
            AU001001 = VBL(TogliSpazi(csv.GetCell(iRiga, 21)), 2)
            AU001002 = VBL(TogliSpazi(csv.GetCell(iRiga, 22)), 4)
            AU001003 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 23)), 1))
            ' Numeric cells go straight to CNumero without TogliSpazi, so their decimal and
            ' thousands separators are kept. Running them through TogliSpazi would turn "1.234,50"
            ' into "123450".
            AU001004 = CNumero(csv.GetCell(iRiga, 24))
            AU001005 = CNumero(csv.GetCell(iRiga, 25))
            AU001006 = CNumero(csv.GetCell(iRiga, 26))
            AU001007 = CNumero(csv.GetCell(iRiga, 27))
            AU001008 = CNumero(csv.GetCell(iRiga, 28))
            AU001009 = CNumero(csv.GetCell(iRiga, 29))
            AU001010 = CNumero(csv.GetCell(iRiga, 30))
            AU001011 = CNumero(csv.GetCell(iRiga, 31))
            AU001012 = CNumero(csv.GetCell(iRiga, 32))
            AU001013 = CNumero(csv.GetCell(iRiga, 33))
            AU001014 = CNumero(csv.GetCell(iRiga, 34))

            AU001015 = CNumero(csv.GetCell(iRiga, 35))
            AU001016 = CNumero(csv.GetCell(iRiga, 36))
            AU001017 = CNumero(csv.GetCell(iRiga, 37))
            AU001018 = CNumero(csv.GetCell(iRiga, 38))
            AU001019 = CNumero(csv.GetCell(iRiga, 39))
            AU001020 = CNumero(csv.GetCell(iRiga, 40))
            AU001021 = CNumero(csv.GetCell(iRiga, 41))
            AU001022 = CNumero(csv.GetCell(iRiga, 42))
            AU001023 = CNumero(csv.GetCell(iRiga, 43))

            ' Every check below can only set the flag, never clear it. One failing rule is enough,
            ' and the order of the checks does not change the result.
            Dim bErrore As Boolean = False

            If Trim(Dato(1)) = "" Then bErrore = True
            ' Both tests run even when Dato(1) is empty, so an empty value is flagged by the first
            ' and possibly again by CheckCodFiscale.
            If CheckCodFiscale(Dato(1)) = False Then bErrore = True
            If Trim(Dato(2)) = "" Then bErrore = True

            ' An all-digit Dato(1) skips these checks. Any other value requires Dato(3) to Dato(7)
            ' to be filled, and Dato(5) to pass IsDate.
            If Not IsNumeric(Dato(1)) Then


                If Trim(Dato(3)) = "" Then bErrore = True
                If Trim(Dato(4)) = "" Then bErrore = True
                If Trim(Dato(5)) = "" Then bErrore = True
                If IsDate(Dato(5)) = False Then bErrore = True
                If Trim(Dato(6)) = "" Then bErrore = True
                If Trim(Dato(7)) = "" Then bErrore = True

            End If

            ' With Dato(11) blank the two related values are blanked too, whatever the CSV held.
            ' The row is flagged only when AU001001 is "N".
            If Trim(Dato(11)) = "" Then
                'Allora comune e nazione sono vuoti e quindi ..
                Dato(12) = ""
                Dato(13) = ""
                If AU001001 = "N" Then bErrore = True
            End If
            If Trim(Dato(14)) = "" Then
                'Allora comune e nazione sono vuoti e quindi ..
                Dato(15) = ""
                Dato(16) = ""
                If AU001001 = "N" Then bErrore = True
            End If

            ' An empty AU001001 is always an anomaly, independent of the checks that compare it
            ' with specific letters.
            If AU001001 = "" Then bErrore = True

            ' AU001002 may be blank only when AU001001 is none of "G", "H" or "I". The three
            ' blocks could be merged without changing the result.
            If Trim(AU001002) = "" Then
                If AU001001 = "G" Then bErrore = True
            End If
            If Trim(AU001002) = "" Then
                If AU001001 = "H" Then bErrore = True
            End If
            If Trim(AU001002) = "" Then
                If AU001001 = "I" Then bErrore = True
            End If

            ' A blank AU001002 is also an anomaly whenever AU001003 came out True.
            If Trim(AU001002) = "" Then
                If AU001003 Then bErrore = True
            End If

            ' Rows with AU001001 "X" or "Y" are exempt. For any other value, AU001003 False
            ' together with AU001004 equal to 0 flags the row.
            If AU001001 = "X" Then
            ElseIf AU001001 = "Y" Then
            Else

                If AU001003 = False Then
                    If AU001004 = 0 Then bErrore = True     ' SE IL CAMPO1 E' DIVERSO DA X VEDI SU.
                End If

            End If

            ' Each operand is converted to Decimal and the arithmetic is done in Decimal, so the
            ' test is exact. Example: AU001004 1000, AU001005 200 and AU001007 100 need AU001008
            ' to be exactly 700, and 699.99 is flagged.
            If CDec(AU001008) <> (CDec(AU001004) - CDec(AU001005) - CDec(AU001007)) Then bErrore = True

            ' AU001005 plus AU001007 may not exceed AU001004. With the numbers above, 300 against
            ' 1000 passes, while 600 plus 500 would fail.
            If (CDec(AU001005) + CDec(AU001007)) > CDec(AU001004) Then bErrore = True

            ' A nonzero AU001007 requires AU001006 to be nonzero as well. A zero AU001007 puts no
            ' condition on AU001006.
            If AU001007 <> 0 Then
                If AU001006 = 0 Then bErrore = True
            End If


            ' AU001009 plus AU001010 may not exceed AU001008. Continuing the example, with
            ' AU001008 at 700, values of 400 and 350 (750) flag the row.
            If (CDec(AU001009) + CDec(AU001010)) > CDec(AU001008) Then
                bErrore = True
            End If

            ' AU001012 may be nonzero only when AU001001 is "N". Any other code, including an
            ' empty one, requires it to be 0.
            If AU001001 <> "N" Then
                If AU001012 <> 0 Then bErrore = True
            End If

            ' Each part may not exceed the sum of its two predecessors. With AU001012 at 50 and
            ' AU001013 at 30, AU001014 may go up to 80 and 81 is flagged.
            If AU001014 > (AU001012 + AU001013) Then bErrore = True
            If AU001017 > (AU001015 + AU001016) Then bErrore = True

            ' Equal values pass; only AU001019 strictly greater than AU001018 is flagged.
            If AU001019 > AU001018 Then bErrore = True

            ' AggiungiRiga takes no row values as arguments. Dato, the AU fields and the counters
            ' must therefore hold this row's data before the call.
            Dato(24) = bErrore
            frmModello.AggiungiRiga(False, NModuloQH, NModuloQG, True)

            UiStatusBar1.Panels(1).ProgressBarValue += 1

            ' Lets the status bar repaint between rows. Input on the form is blocked because it is
            ' disabled.
            Application.DoEvents()
        Next

        ' The status bar and form are reset before the filter and anomaly calls here. ImportaG
        ' makes those calls first.
        UiStatusBar1.Panels(1).ProgressBarValue = 0
        Me.Enabled = True
        Me.UseWaitCursor = False

        ' Run once after the whole file, not per row.
        frmModello.AttivaFiltro()
        frmModello.AccendiLBLAnomalie()
        MsgBox("Import terminato.", vbInformation, Me.Text)

        Exit Sub

gest_err:
        ' Same handler as in the template writer. With Resume Next, a failing GetCell or
        ' conversion inside the loop skips only that assignment, and that field keeps the value it
        ' had before the statement.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " ImportaH") <> "N" Then
            Resume Next
        Else
            End
        End If

    End Sub
    ''' <summary>
    ''' Imports the 281-column layout along the same path as ImportaH. The differences are the
    ''' column count, the DB, DC and Annotazioni fields, and a shorter list of checks.
    ''' </summary>
    Private Sub ImportaG()
        Dim csv As New Csv
        On Error GoTo gest_err

        Dim tsPathFile As String = My.Application.Info.DirectoryPath & "\"

        csv.HasColumnNames = chkIntestazioneSuPrimaRigaCSV.Checked
        OpenFileDialogCSV.Title = "Seleziona file CSV Quadro Lavoratori Dipendenti"

        OpenFileDialogCSV.InitialDirectory() = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If OpenFileDialogCSV.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim tmDirectory As String = OpenFileDialogCSV.FileName

        Dim success As Boolean = csv.LoadFile(tmDirectory)
        If success <> True Then
            MsgBox(csv.LastErrorText, vbCritical, Me.Text)
            Exit Sub
        End If

        Me.Enabled = False
        Me.UseWaitCursor = True

        UiStatusBar1.Panels(0).Text = "Importazioni dati modello... Attendere."

        Dim NumRighe As Long = csv.NumRows
        Dim iRiga As Long = 0
        Dim NumColonne As Long = csv.NumColumns
        Dim NumCoonneFileExcelDaImportare As Integer = 281


        ' Accepts 281 columns, the template exactly, or 280, which lacks only the last column read
        ' into Dato(25).
        If NumColonne <> 281 Then
            If NumColonne <> 280 Then
                MsgBox("Nel file sono presenti " & NumColonne & " colonne invece che le " & NumCoonneFileExcelDaImportare & " richieste. File non conforme.", vbInformation, "Controllo")
                Me.UseWaitCursor = False
                Me.Enabled = True
                Exit Sub
            End If
        End If

        UiStatusBar1.Panels(1).Visible = True
        UiStatusBar1.Panels(1).ProgressBarMaxValue = NumRighe
        UiStatusBar1.Panels(1).ProgressBarMinValue = 0
        UiStatusBar1.Panels(1).ProgressBarValue = 0

        Dim KP As Long = 0
        Dim tmCFPrec As String = "0"

        For iRiga = 0 To NumRighe - 1

            SvuotaDati(True)

            Dato(0) = "1"

            Dato(1) = VBL(TogliSpazi(csv.GetCell(iRiga, 0)), 16)
            Dato(2) = VBL(TogliSpazi(csv.GetCell(iRiga, 1)), 24)
            Dato(3) = VBL(TogliSpazi(csv.GetCell(iRiga, 2)), 20)
            Dato(4) = VBL(TogliSpazi(csv.GetCell(iRiga, 3)), 1)
            Dato(5) = VBL(TogliSpazi(csv.GetCell(iRiga, 4)), 10)
            Dato(6) = VBL(TogliSpazi(csv.GetCell(iRiga, 5)), 35)
            Dato(7) = VBL(TogliSpazi(csv.GetCell(iRiga, 6)), 2)
            Dato(8) = VBL(TogliSpazi(csv.GetCell(iRiga, 7)), 3)
            Dato(9) = VBL(TogliSpazi(csv.GetCell(iRiga, 8)), 1)

            Dato(10) = VBL(TogliSpazi(csv.GetCell(iRiga, 9)), 1)
            Dato(11) = VBL(TogliSpazi(csv.GetCell(iRiga, 10)), 35)
            Dato(12) = VBL(TogliSpazi(csv.GetCell(iRiga, 11)), 2)
            Dato(13) = VBL(TogliSpazi(csv.GetCell(iRiga, 12)), 4)
            Dato(14) = VBL(TogliSpazi(csv.GetCell(iRiga, 13)), 35)

            Dato(15) = VBL(TogliSpazi(csv.GetCell(iRiga, 14)), 2)
            Dato(16) = VBL(TogliSpazi(csv.GetCell(iRiga, 15)), 4)
            Dato(17) = VBL(TogliSpazi(csv.GetCell(iRiga, 16)), 16)
            Dato(18) = VBL(TogliSpazi(csv.GetCell(iRiga, 17)), 16)

            Dato(19) = VBL(TogliSpazi(csv.GetCell(iRiga, 18)), 40)
            Dato(20) = VBL(TogliSpazi(csv.GetCell(iRiga, 19)), 40)
            Dato(21) = VBL(TogliSpazi(csv.GetCell(iRiga, 20)), 16)

            ' Mirror of ImportaH: here the G flag and counter are set and the H ones cleared.
            ' Dato(27) carries its own note.
            Dato(22) = True
            Dato(23) = False

            Dato(25) = ""
            Dato(26) = 1
            Dato(27) = 0 'Q autonomo


            Dato(28) = "0"
            Dato(29) = "0"
            Dato(30) = "000000"

            NModuloQG = 1
            NModuloQH = 0

            ' Index 280 is the 281st column. Without it, Dato(25) stays at the "" set above.
            If NumColonne = 281 Then
                Dato(25) = VBL(TogliSpazi(csv.GetCell(iRiga, 280)), 16) 'STATO ESTERO
            End If


            ' DB fields come from indexes 21 to 237, DC fields from 238 to 278, and Annotazioni
            ' from 279. The index is the only link to the template order, so both lists must
            ' change together.
            DB001001 = CNumero(csv.GetCell(iRiga, 21))
            DB001002 = CNumero(csv.GetCell(iRiga, 22))
            DB001003 = CNumero(csv.GetCell(iRiga, 23))
            DB001004 = CNumero(csv.GetCell(iRiga, 24))
            DB001005 = CNumero(csv.GetCell(iRiga, 25))
            DB001006 = CNumero(csv.GetCell(iRiga, 26))
            DB001007 = CNumero(csv.GetCell(iRiga, 27))
            ' These two are kept as text of up to 10 characters after TogliSpazi, unlike the
            ' numeric DB fields around them.
            DB001008 = VBL(TogliSpazi(csv.GetCell(iRiga, 28)), 10)
            DB001009 = VBL(TogliSpazi(csv.GetCell(iRiga, 29)), 10)
            DB001010 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 30)), 1))
            DB001011 = CNumero(csv.GetCell(iRiga, 31))
            DB001012 = CNumero(csv.GetCell(iRiga, 32))
            DB001016 = CNumero(csv.GetCell(iRiga, 33))
            DB001017 = CNumero(csv.GetCell(iRiga, 34))
            DB001019 = CNumero(csv.GetCell(iRiga, 35))
            DB001020 = CNumero(csv.GetCell(iRiga, 36))
            DB001021 = CNumero(csv.GetCell(iRiga, 37))
            DB001023 = CNumero(csv.GetCell(iRiga, 38))
            DB001024 = CNumero(csv.GetCell(iRiga, 39))
            DB001031 = CNumero(csv.GetCell(iRiga, 40))
            DB001032 = CNumero(csv.GetCell(iRiga, 41))
            DB001033 = CNumero(csv.GetCell(iRiga, 42))
            DB001034 = CNumero(csv.GetCell(iRiga, 43))
            DB001035 = CNumero(csv.GetCell(iRiga, 44))
            DB001036 = CNumero(csv.GetCell(iRiga, 45))
            DB001037 = CNumero(csv.GetCell(iRiga, 46))
            DB001038 = CNumero(csv.GetCell(iRiga, 47))
            DB001051 = CNumero(csv.GetCell(iRiga, 48))
            DB001052 = CNumero(csv.GetCell(iRiga, 49))
            DB001053 = CNumero(csv.GetCell(iRiga, 50))
            DB001054 = CNumero(csv.GetCell(iRiga, 51))
            DB001055 = CNumero(csv.GetCell(iRiga, 52))
            DB001056 = CNumero(csv.GetCell(iRiga, 53))
            DB001057 = CNumero(csv.GetCell(iRiga, 54))
            DB001058 = CNumero(csv.GetCell(iRiga, 55))
            DB001061 = CNumero(csv.GetCell(iRiga, 56))
            DB001062 = CNumero(csv.GetCell(iRiga, 57))
            DB001063 = CNumero(csv.GetCell(iRiga, 58))
            DB001064 = CNumero(csv.GetCell(iRiga, 59))
            DB001065 = CNumero(csv.GetCell(iRiga, 60))
            DB001066 = CNumero(csv.GetCell(iRiga, 61))
            DB001067 = CNumero(csv.GetCell(iRiga, 62))
            DB001068 = CNumero(csv.GetCell(iRiga, 63))
            DB001071 = CNumero(csv.GetCell(iRiga, 64))
            DB001072 = CNumero(csv.GetCell(iRiga, 65))
            DB001073 = CNumero(csv.GetCell(iRiga, 66))
            DB001074 = CNumero(csv.GetCell(iRiga, 67))
            DB001075 = CNumero(csv.GetCell(iRiga, 68))
            DB001076 = CNumero(csv.GetCell(iRiga, 69))
            DB001077 = CNumero(csv.GetCell(iRiga, 70))
            DB001078 = CNumero(csv.GetCell(iRiga, 71))
            DB001079 = CNumero(csv.GetCell(iRiga, 72))
            DB001080 = CNumero(csv.GetCell(iRiga, 73))
            DB001081 = CNumero(csv.GetCell(iRiga, 74))
            DB001082 = CNumero(csv.GetCell(iRiga, 75))
            DB001101 = CNumero(csv.GetCell(iRiga, 76))
            DB001102 = CNumero(csv.GetCell(iRiga, 77))
            DB001103 = CNumero(csv.GetCell(iRiga, 78))
            DB001104 = CNumero(csv.GetCell(iRiga, 79))
            DB001105 = CNumero(csv.GetCell(iRiga, 80))
            DB001106 = CNumero(csv.GetCell(iRiga, 81))
            DB001107 = CNumero(csv.GetCell(iRiga, 82))
            DB001108 = CNumero(csv.GetCell(iRiga, 83))
            DB001109 = CNumero(csv.GetCell(iRiga, 84))
            DB001110 = CNumero(csv.GetCell(iRiga, 85))
            DB001111 = CNumero(csv.GetCell(iRiga, 86))
            DB001112 = CNumero(csv.GetCell(iRiga, 87))
            DB001113 = CNumero(csv.GetCell(iRiga, 88))
            DB001114 = CNumero(csv.GetCell(iRiga, 89))
            DB001115 = VBL(TogliSpazi(csv.GetCell(iRiga, 90)), 3)
            DB001116 = VBL(TogliSpazi(csv.GetCell(iRiga, 91)), 4)
            DB001117 = CNumero(csv.GetCell(iRiga, 92))
            DB001118 = CNumero(csv.GetCell(iRiga, 93))
            DB001119 = CNumero(csv.GetCell(iRiga, 94))
            DB001120 = CNumero(csv.GetCell(iRiga, 95))
            DB001121 = CNumero(csv.GetCell(iRiga, 96))
            DB001141 = CNumero(csv.GetCell(iRiga, 97))
            DB001142 = CNumero(csv.GetCell(iRiga, 98))
            DB001143 = CNumero(csv.GetCell(iRiga, 99))
            DB001144 = CNumero(csv.GetCell(iRiga, 100))
            DB001145 = VBL(TogliSpazi(csv.GetCell(iRiga, 101)), 10)
            DB001146 = CNumero(csv.GetCell(iRiga, 102))
            DB001147 = CNumero(csv.GetCell(iRiga, 103))
            DB001148 = CNumero(csv.GetCell(iRiga, 104))
            DB001149 = CNumero(csv.GetCell(iRiga, 105))
            DB001150 = CNumero(csv.GetCell(iRiga, 106))
            DB001151 = CNumero(csv.GetCell(iRiga, 107))
            DB001152 = CNumero(csv.GetCell(iRiga, 108))
            DB001153 = CNumero(csv.GetCell(iRiga, 109))
            DB001161 = CNumero(csv.GetCell(iRiga, 110))
            DB001162 = CNumero(csv.GetCell(iRiga, 111))
            DB001163 = CNumero(csv.GetCell(iRiga, 112))
            DB001164 = CNumero(csv.GetCell(iRiga, 113))
            DB001166 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 114)), 1))
            DB001171 = CNumero(csv.GetCell(iRiga, 115))
            DB001172 = CNumero(csv.GetCell(iRiga, 116))
            DB001173 = CNumero(csv.GetCell(iRiga, 117))
            DB001174 = CNumero(csv.GetCell(iRiga, 118))
            DB001175 = CNumero(csv.GetCell(iRiga, 119))
            DB001184 = CNumero(csv.GetCell(iRiga, 120))
            DB001186 = CNumero(csv.GetCell(iRiga, 121))
            DB001191 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 122)), 1))
            DB001192 = VBL(TogliSpazi(csv.GetCell(iRiga, 123)), 1)
            DB001201 = CNumero(csv.GetCell(iRiga, 124))
            DB001202 = CNumero(csv.GetCell(iRiga, 125))
            DB001203 = CNumero(csv.GetCell(iRiga, 126))
            DB001204 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 127)), 1))
            DB001205 = CNumero(csv.GetCell(iRiga, 128))
            DB001221 = CNumero(csv.GetCell(iRiga, 129))
            DB001222 = CNumero(csv.GetCell(iRiga, 130))
            DB001223 = CNumero(csv.GetCell(iRiga, 131))
            DB001241 = CNumero(csv.GetCell(iRiga, 132))
            DB001242 = CNumero(csv.GetCell(iRiga, 133))
            DB001243 = CNumero(csv.GetCell(iRiga, 134))
            DB001244 = CNumero(csv.GetCell(iRiga, 135))
            DB001245 = CNumero(csv.GetCell(iRiga, 136))
            DB001246 = CNumero(csv.GetCell(iRiga, 137))
            DB001261 = CNumero(csv.GetCell(iRiga, 138))
            DB001262 = CNumero(csv.GetCell(iRiga, 139))
            DB001263 = CNumero(csv.GetCell(iRiga, 140))
            DB001264 = CNumero(csv.GetCell(iRiga, 141))
            DB001301 = CNumero(csv.GetCell(iRiga, 142))
            DB001302 = CNumero(csv.GetCell(iRiga, 143))
            DB001303 = CNumero(csv.GetCell(iRiga, 144))
            DB001304 = CNumero(csv.GetCell(iRiga, 145))
            DB001305 = VBL(TogliSpazi(csv.GetCell(iRiga, 146)), 16)
            DB001308 = CNumero(csv.GetCell(iRiga, 147))
            DB001309 = CNumero(csv.GetCell(iRiga, 148))
            DB001310 = CNumero(csv.GetCell(iRiga, 149))
            DB001311 = CNumero(csv.GetCell(iRiga, 150))
            DB001312 = CNumero(csv.GetCell(iRiga, 151))
            DB001313 = CNumero(csv.GetCell(iRiga, 152))
            DB001314 = CNumero(csv.GetCell(iRiga, 153))
            DB001315 = CNumero(csv.GetCell(iRiga, 154))
            DB001316 = CNumero(csv.GetCell(iRiga, 155))
            DB001317 = CNumero(csv.GetCell(iRiga, 156))
            DB001323 = CNumero(csv.GetCell(iRiga, 157))
            DB001324 = CNumero(csv.GetCell(iRiga, 158))
            DB001326 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 159)), 1))
            DB001327 = CNumero(csv.GetCell(iRiga, 160))
            DB001328 = CNumero(csv.GetCell(iRiga, 161))
            DB001329 = CNumero(csv.GetCell(iRiga, 162))
            DB001330 = CNumero(csv.GetCell(iRiga, 163))
            DB001331 = CNumero(csv.GetCell(iRiga, 164))
            DB001401 = CNumero(csv.GetCell(iRiga, 165))
            DB001402 = CNumero(csv.GetCell(iRiga, 166))
            DB001403 = CNumero(csv.GetCell(iRiga, 167))
            DB001404 = CNumero(csv.GetCell(iRiga, 168))
            DB001405 = CNumero(csv.GetCell(iRiga, 169))
            DB001406 = CNumero(csv.GetCell(iRiga, 170))
            DB001407 = CNumero(csv.GetCell(iRiga, 171))
            DB001408 = CNumero(csv.GetCell(iRiga, 172))
            DB001409 = CNumero(csv.GetCell(iRiga, 173))
            DB001410 = CNumero(csv.GetCell(iRiga, 174))
            DB001411 = CNumero(csv.GetCell(iRiga, 175))
            DB001412 = CNumero(csv.GetCell(iRiga, 176))
            DB001413 = CNumero(csv.GetCell(iRiga, 177))
            ' From here the per-group pattern repeats: 001 and B07 are one character, 004 is 16
            ' characters, 005, 006 and A07 are numbers, and 008 goes through DaXABoolean. DB801001
            ' is the exception and also goes through DaXABoolean.
            DB801001 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 178)), 1))
            DB801004 = VBL(TogliSpazi(csv.GetCell(iRiga, 179)), 16)
            DB801005 = CNumero(csv.GetCell(iRiga, 180))
            DB802001 = VBL(TogliSpazi(csv.GetCell(iRiga, 181)), 1)
            DB802004 = VBL(TogliSpazi(csv.GetCell(iRiga, 182)), 16)
            DB802005 = CNumero(csv.GetCell(iRiga, 183))
            DB802006 = CNumero(csv.GetCell(iRiga, 184))
            DB802A07 = CNumero(csv.GetCell(iRiga, 185))
            DB802B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 186)), 1)
            DB802008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 187)), 1))
            DB803001 = VBL(TogliSpazi(csv.GetCell(iRiga, 188)), 1)
            DB803004 = VBL(TogliSpazi(csv.GetCell(iRiga, 189)), 16)
            DB803005 = CNumero(csv.GetCell(iRiga, 190))
            DB803006 = CNumero(csv.GetCell(iRiga, 191))
            DB803A07 = CNumero(csv.GetCell(iRiga, 192))
            DB803B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 193)), 1)
            DB803008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 194)), 1))
            DB804001 = VBL(TogliSpazi(csv.GetCell(iRiga, 195)), 1)
            DB804004 = VBL(TogliSpazi(csv.GetCell(iRiga, 196)), 16)
            DB804005 = CNumero(csv.GetCell(iRiga, 197))
            DB804006 = CNumero(csv.GetCell(iRiga, 198))
            DB804A07 = CNumero(csv.GetCell(iRiga, 199))
            DB804B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 200)), 1)
            DB804008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 201)), 1))
            DB805001 = VBL(TogliSpazi(csv.GetCell(iRiga, 202)), 1)
            DB805004 = VBL(TogliSpazi(csv.GetCell(iRiga, 203)), 16)
            DB805005 = CNumero(csv.GetCell(iRiga, 204))
            DB805006 = CNumero(csv.GetCell(iRiga, 205))
            DB805A07 = CNumero(csv.GetCell(iRiga, 206))
            DB805B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 207)), 1)
            DB805008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 208)), 1))
            DB806001 = VBL(TogliSpazi(csv.GetCell(iRiga, 209)), 1)
            DB806004 = VBL(TogliSpazi(csv.GetCell(iRiga, 210)), 16)
            DB806005 = CNumero(csv.GetCell(iRiga, 211))
            DB806006 = CNumero(csv.GetCell(iRiga, 212))
            DB806A07 = CNumero(csv.GetCell(iRiga, 213))
            DB806B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 214)), 1)
            DB806008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 215)), 1))
            DB807001 = VBL(TogliSpazi(csv.GetCell(iRiga, 216)), 1)
            DB807004 = VBL(TogliSpazi(csv.GetCell(iRiga, 217)), 16)
            DB807005 = CNumero(csv.GetCell(iRiga, 218))
            DB807006 = CNumero(csv.GetCell(iRiga, 219))
            DB807A07 = CNumero(csv.GetCell(iRiga, 220))
            DB807B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 221)), 1)
            DB807008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 222)), 1))
            DB808001 = VBL(TogliSpazi(csv.GetCell(iRiga, 223)), 1)
            DB808004 = VBL(TogliSpazi(csv.GetCell(iRiga, 224)), 16)
            DB808005 = CNumero(csv.GetCell(iRiga, 225))
            DB808006 = CNumero(csv.GetCell(iRiga, 226))
            DB808A07 = CNumero(csv.GetCell(iRiga, 227))
            DB808B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 228)), 1)
            DB808008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 229)), 1))
            DB809001 = VBL(TogliSpazi(csv.GetCell(iRiga, 230)), 1)
            DB809004 = VBL(TogliSpazi(csv.GetCell(iRiga, 231)), 16)
            DB809005 = CNumero(csv.GetCell(iRiga, 232))
            DB809006 = CNumero(csv.GetCell(iRiga, 233))
            DB809A07 = CNumero(csv.GetCell(iRiga, 234))
            DB809B07 = VBL(TogliSpazi(csv.GetCell(iRiga, 235)), 1)
            DB809008 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 236)), 1))
            DB810001 = CNumero(csv.GetCell(iRiga, 237))
            DC001001 = CNumero(csv.GetCell(iRiga, 238))
            DC001002 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 239)), 1))
            DC001003 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 240)), 1))
            DC001004 = CNumero(csv.GetCell(iRiga, 241))
            DC001005 = CNumero(csv.GetCell(iRiga, 242))
            DC001006 = CNumero(csv.GetCell(iRiga, 243))
            DC001007 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 244)), 1))
            ' Four leading spaces are added to at most 12 characters, giving at most 16. For
            ' example, a cell "AB 123" becomes "    AB 123", 10 characters long; the inner space
            ' survives because Trim only removes spaces at the ends. DC001014 and DC001034 follow
            ' the same rule.
            DC001008 = "    " & Mid(TogliSpazi(csv.GetCell(iRiga, 245)), 1, 12)
            DC001009 = CNumero(csv.GetCell(iRiga, 246))
            DC001010 = CNumero(csv.GetCell(iRiga, 247))
            DC001011 = CNumero(csv.GetCell(iRiga, 248))
            DC001012 = CNumero(csv.GetCell(iRiga, 249))
            DC001013 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 250)), 1))
            DC001014 = "    " & Mid(TogliSpazi(csv.GetCell(iRiga, 251)), 1, 12)
            DC001015 = VBL(TogliSpazi(csv.GetCell(iRiga, 252)), 16)
            DC001016 = VBL(TogliSpazi(csv.GetCell(iRiga, 253)), 16)
            DC001017 = VBL(TogliSpazi(csv.GetCell(iRiga, 254)), 16)
            DC001018 = CNumero(csv.GetCell(iRiga, 255))
            DC001A19 = CNumero(csv.GetCell(iRiga, 256))
            DC001B19 = CNumero(csv.GetCell(iRiga, 257))
            DC001020 = CNumero(csv.GetCell(iRiga, 258))
            DC001021 = CNumero(csv.GetCell(iRiga, 259))
            DC001022 = VBL(TogliSpazi(csv.GetCell(iRiga, 260)), 4)
            DC001023 = CNumero(csv.GetCell(iRiga, 261))
            DC001024 = CNumero(csv.GetCell(iRiga, 262))
            DC001025 = CNumero(csv.GetCell(iRiga, 263))
            DC001026 = CNumero(csv.GetCell(iRiga, 264))
            DC001027 = CNumero(csv.GetCell(iRiga, 265))
            DC001028 = CNumero(csv.GetCell(iRiga, 266))
            DC001029 = CNumero(csv.GetCell(iRiga, 267))
            DC001030 = CNumero(csv.GetCell(iRiga, 268))
            DC001031 = CNumero(csv.GetCell(iRiga, 269))
            DC001032 = CNumero(csv.GetCell(iRiga, 270))
            DC001033 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 271)), 1))
            DC001034 = "    " & Mid(TogliSpazi(csv.GetCell(iRiga, 272)), 1, 12)
            DC001035 = VBL(TogliSpazi(csv.GetCell(iRiga, 273)), 1)
            DC001036 = CNumero(csv.GetCell(iRiga, 274))
            DC001037 = VBL(TogliSpazi(csv.GetCell(iRiga, 275)), 5)
            DC001038 = VBL(TogliSpazi(csv.GetCell(iRiga, 276)), 5)
            DC001039 = VBL(TogliSpazi(csv.GetCell(iRiga, 277)), 4)
            DC001040 = DaXABoolean(VBL(TogliSpazi(csv.GetCell(iRiga, 278)), 1))
            ' The longest text field in either layout, cut to 255 characters.
            Annotazioni = VBL(TogliSpazi(csv.GetCell(iRiga, 279)), 255)

            ' Beyond the identity checks, only the two address blocks below are tested. The DB and
            ' DC values are read but not cross-checked here.
            Dim bErrore As Boolean = False

            If Trim(Dato(1)) = "" Then bErrore = True
            If CheckCodFiscale(Dato(1)) = False Then bErrore = True
            If Trim(Dato(2)) = "" Then bErrore = True

            If Not IsNumeric(Dato(1)) Then


                If Trim(Dato(3)) = "" Then bErrore = True
                If Trim(Dato(4)) = "" Then bErrore = True
                If Trim(Dato(5)) = "" Then bErrore = True
                If IsDate(Dato(5)) = False Then bErrore = True
                If Trim(Dato(6)) = "" Then bErrore = True
                If Trim(Dato(7)) = "" Then bErrore = True

            End If

            ' A blank Dato(11) blanks its two related values and adds two conditions: DB001001
            ' must be 0, and the trimmed Dato(8) must be exactly "Z".
            If Trim(Dato(11)) = "" Then
                'Allora comune e nazione sono vuoti e quindi ..
                Dato(12) = ""
                Dato(13) = ""
                'ALLORA SE diverso da 0 bErrore = True
                If DB001001 <> 0 Then bErrore = True
                If Trim(Dato(8)) <> "Z" Then bErrore = True

            End If
            ' A blank Dato(14) blanks its related values and again requires DB001001 to be 0. A
            ' row with both blocks blank and DB001001 nonzero is flagged twice, with the same
            ' result.
            If Trim(Dato(14)) = "" Then
                'Allora comune e nazione sono vuoti e quindi ..
                Dato(15) = ""
                Dato(16) = ""
                'ALLORA SE diverso da 0 bErrore = True
                If DB001001 <> 0 Then bErrore = True

            End If

            Dato(24) = bErrore
            frmModello.AggiungiRiga(False, NModuloQH, NModuloQG, True)

            UiStatusBar1.Panels(1).ProgressBarValue += 1

            Application.DoEvents()
        Next


        ' Here the filter and anomaly calls run while the form is still disabled. ImportaH makes
        ' them after re-enabling it.
        frmModello.AttivaFiltro()
        frmModello.AccendiLBLAnomalie()

        UiStatusBar1.Panels(1).ProgressBarValue = 0
        Me.Enabled = True
        Me.UseWaitCursor = False

        MsgBox("Import terminato.", vbInformation, Me.Text)


        Exit Sub

gest_err:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " ImportaG") <> "N" Then
            Resume Next
        Else
            End
        End If

    End Sub
    ''' <summary>
    ''' Trims the value and removes every ".", "-", ":", ";" and ",", trimming again after each
    ''' removal. For example, " 12.345-6 " gives "123456". Used on text cells only; numeric cells
    ''' keep their separators for CNumero.
    ''' </summary>
    Private Function TogliSpazi(ByVal tsCampo As Object) As String
        Dim tmCampo As String
        ' Trim takes the Object returned by GetCell and gives back a string, so every later step
        ' works on text.
        tmCampo = Trim(tsCampo)
        tmCampo = Trim(Replace(tmCampo, ".", ""))
        tmCampo = Trim(Replace(tmCampo, "-", ""))
        tmCampo = Trim(Replace(tmCampo, ":", ""))
        tmCampo = Trim(Replace(tmCampo, ";", ""))
        tmCampo = Trim(Replace(tmCampo, ",", ""))
        TogliSpazi = tmCampo
    End Function

    ''' <summary>
    ''' Returns 0 for anything IsNumeric rejects, such as an empty cell or "abc". A missing or
    ''' malformed amount therefore reads as zero, not as an error.
    ''' </summary>
    Private Function CNumero(ByVal tscampo As Object) As Double

        CNumero = 0

        If IsNumeric(tscampo) Then
            ' The implicit conversion to Double follows the current culture, as IsNumeric does.
            ' Under Italian settings, "1.234,50" is accepted and becomes 1234.5.
            CNumero = tscampo
        End If

    End Function
    ''' <summary>
    ''' Cuts the text to at most vblLen characters. A shorter value is returned whole, so "Rossi"
    ''' with a length of 24 stays "Rossi".
    ''' </summary>
    Private Function VBL(ByVal vblCampo As String, ByVal vblLen As Integer) As String
        VBL = Microsoft.VisualBasic.Left(vblCampo, vblLen)
    End Function

  
    ''' <summary>
    ''' Opens the specification PDF through ApriLink. It builds the path next to the folder part of
    ''' CartellaDtb.
    ''' </summary>
    Private Sub cmdSpecifiche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpecifiche.Click

        ' GetDirectoryName drops the last element of CartellaDtb. With "D:\Base\Archivio.mdb" the
        ' result is "D:\Base\Modelli\Pagine\", and with "D:\Base\Dati" it is also
        ' "D:\Base\Modelli\Pagine\".
        Dim PathFilePercipienti As String = System.IO.Path.GetDirectoryName(CartellaDtb) & "\Modelli\Pagine\"

        ApriLink(PathFilePercipienti & "Specifiche_CU_2015.pdf")
    End Sub
End Class

''' <summary>
''' Holds module-wide state and helpers: the ADO connections Base and BaseAbaco, the code
''' CodAnaAzienda, and a large set of untyped model fields that SvuotaDati clears. SalvaAB_AZIENDE
''' takes or generates a code with CreaCodiceAzienda, then inserts or updates the AB_AZIENDE row on
''' Base, so Base must be open before any query helper runs. VersioneDemo and VersioneMultiaziendale
''' read a Licenza object and may show frmLicenza; ProvaLetturaFileTelematico relies on the second
''' when a file holds several B records. Registry settings read with GetSetting drive the connection
''' in ApriDBAbaco and the executables started through ApriLink. The database helpers pass errors to
''' GestioneERRORE, then either resume at the next statement or end the program.
''' </summary>
Module basModulo
    Public AziendaAbaco As Boolean
    Public ModelloNuovo As Boolean = True
    Public TipoFileTelematico As Boolean = True
    Public InserisciNuovo As Boolean = False
    Public RisultatoRicerca As String
    Public RisultatoRicerca1 As String
    Public RisultatoRicerca2 As String
    Public RisultatoRicerca3 As String
    ''' <summary>
    ''' Opened by ApriDBAbaco from registry settings; the object exists from the start but stays
    ''' closed until that call succeeds.
    ''' </summary>
    Public BaseAbaco As New ADODB.Connection
    ''' <summary>
    ''' Connection used by the AB_AZIENDE, _COSTANTI and _Comuni queries in this module; none of
    ''' those helpers opens it, so it must be open before they run.
    ''' </summary>
    Public Base As New ADODB.Connection
    Public CartellaDtb As String
    ''' <summary>
    ''' Always ends with a backslash, so file names can be appended directly.
    ''' </summary>
    Public strAppPath As String = My.Application.Info.DirectoryPath & "\"
    Public Const ImportoMassimo As Long = 3000
    Public Const AnnoModello As Long = 2015
    Public CampoDOrdinamentoStampa As String
    Public CampoOrdinamentoDaStampare As String
    Public P852 As Boolean
    Public NModuloQH As Long
    Public NModuloQG As Long
    Public ConnessioneVista As String
    ''' <summary>
    ''' SalvaAB_AZIENDE fills this only when it is empty and keeps it afterwards, so it must be
    ''' reset to empty before saving a different new row; until then every save rewrites the same
    ''' row.
    ''' </summary>
    Public CodAnaAzienda As String

    'Modello:
    Public Dato(0 To 31)
    ''' <summary>
    ''' The model fields below have no As clause, so each holds a value of any type; SvuotaDati sets
    ''' them back to Nothing, and a field added here has to be added there as well to be cleared.
    ''' </summary>
    Public AU001001
    Public AU001002
    Public AU001003
    Public AU001004
    Public AU001005
    Public AU001006
    Public AU001007
    Public AU001008
    Public AU001009
    Public AU001010
    Public AU001011
    Public AU001012
    Public AU001013
    Public AU001014
    Public AU001015
    Public AU001016
    Public AU001017
    Public AU001018
    Public AU001019
    Public AU001020
    Public AU001021
    Public AU001022
    Public AU001023
    Public DB001001
    Public DB001002
    Public DB001003
    Public DB001004
    Public DB001005
    Public DB001006
    Public DB001007
    Public DB001008
    Public DB001009
    Public DB001010
    Public DB001011
    Public DB001012
    Public DB001016
    Public DB001017
    Public DB001019
    Public DB001020
    Public DB001021
    Public DB001023
    Public DB001024
    Public DB001031
    Public DB001032
    Public DB001033
    Public DB001034
    Public DB001035
    Public DB001036
    Public DB001037
    Public DB001038
    Public DB001051
    Public DB001052
    Public DB001053
    Public DB001054
    Public DB001055
    Public DB001056
    Public DB001057
    Public DB001058
    Public DB001061
    Public DB001062
    Public DB001063
    Public DB001064
    Public DB001065
    Public DB001066
    Public DB001067
    Public DB001068
    Public DB001071
    Public DB001072
    Public DB001073
    Public DB001074
    Public DB001075
    Public DB001076
    Public DB001077
    Public DB001078
    Public DB001079
    Public DB001080
    Public DB001081
    Public DB001082
    Public DB001101
    Public DB001102
    Public DB001103
    Public DB001104
    Public DB001105
    Public DB001106
    Public DB001107
    Public DB001108
    Public DB001109
    Public DB001110
    Public DB001111
    Public DB001112
    Public DB001113
    Public DB001114
    Public DB001115
    Public DB001116
    Public DB001117
    Public DB001118
    Public DB001119
    Public DB001120
    Public DB001121
    Public DB001141
    Public DB001142
    Public DB001143
    Public DB001144
    Public DB001145
    Public DB001146
    Public DB001147
    Public DB001148
    Public DB001149
    Public DB001150
    Public DB001151
    Public DB001152
    Public DB001153
    Public DB001161
    Public DB001162
    Public DB001163
    Public DB001164
    Public DB001166
    Public DB001171
    Public DB001172
    Public DB001173
    Public DB001174
    Public DB001175
    Public DB001184
    Public DB001186
    Public DB001191
    Public DB001192
    Public DB001201
    Public DB001202
    Public DB001203
    Public DB001204
    Public DB001205
    Public DB001221
    Public DB001222
    Public DB001223
    Public DB001241
    Public DB001242
    Public DB001243
    Public DB001244
    Public DB001245
    Public DB001246
    Public DB001261
    Public DB001262
    Public DB001263
    Public DB001264
    Public DB001301
    Public DB001302
    Public DB001303
    Public DB001304
    Public DB001305
    Public DB001308
    Public DB001309
    Public DB001310
    Public DB001311
    Public DB001312
    Public DB001313
    Public DB001314
    Public DB001315
    Public DB001316
    Public DB001317
    Public DB001323
    Public DB001324
    Public DB001326
    Public DB001327
    Public DB001328
    Public DB001329
    Public DB001330
    Public DB001331
    Public DB001401
    Public DB001402
    Public DB001403
    Public DB001404
    Public DB001405
    Public DB001406
    Public DB001407
    Public DB001408
    Public DB001409
    Public DB001410
    Public DB001411
    Public DB001412
    Public DB001413
    Public DB801001
    Public DB801004
    Public DB801005
    Public DB802001
    Public DB802004
    Public DB802005
    Public DB802006
    Public DB802A07
    Public DB802B07
    Public DB802008
    Public DB803001
    Public DB803004
    Public DB803005
    Public DB803006
    Public DB803A07
    Public DB803B07
    Public DB803008
    Public DB804001
    Public DB804004
    Public DB804005
    Public DB804006
    Public DB804A07
    Public DB804B07
    Public DB804008
    Public DB805001
    Public DB805004
    Public DB805005
    Public DB805006
    Public DB805A07
    Public DB805B07
    Public DB805008
    Public DB806001
    Public DB806004
    Public DB806005
    Public DB806006
    Public DB806A07
    Public DB806B07
    Public DB806008
    Public DB807001
    Public DB807004
    Public DB807005
    Public DB807006
    Public DB807A07
    Public DB807B07
    Public DB807008
    Public DB808001
    Public DB808004
    Public DB808005
    Public DB808006
    Public DB808A07
    Public DB808B07
    Public DB808008
    Public DB809001
    Public DB809004
    Public DB809005
    Public DB809006
    Public DB809A07
    Public DB809B07
    Public DB809008
    Public DB810001
    Public DC001001
    Public DC001002
    Public DC001003
    Public DC001004
    Public DC001005
    Public DC001006
    Public DC001007
    Public DC001008
    Public DC001009
    Public DC001010
    Public DC001011
    Public DC001012
    Public DC001013
    Public DC001014
    Public DC001015
    Public DC001016
    Public DC001017
    Public DC001018
    Public DC001A19
    Public DC001B19
    Public DC001020
    Public DC001021
    Public DC001022
    Public DC001023
    Public DC001024
    Public DC001025
    Public DC001026
    Public DC001027
    Public DC001028
    Public DC001029
    Public DC001030
    Public DC001031
    Public DC001032
    Public DC001033
    Public DC001034
    Public DC001035
    Public DC001036
    Public DC001037
    Public DC001038
    Public DC001039
    Public DC001040
    Public Annotazioni

    ''' <summary>
    ''' Inserts or updates the AB_AZIENDE row keyed by CodAnaAzienda. With an empty code, a call
    ''' with ABACO True takes CodiceAnaABACO and any other call takes a fresh code from
    ''' CreaCodiceAzienda; the global keeps that code, so a second call rewrites the same row
    ''' instead of adding one.
    ''' </summary>
    Public Sub SalvaAB_AZIENDE(ByVal CF As String, ByVal Persona As Boolean, ByVal COGNOME As String, _
                               ByVal NOME As String, ByVal RS As String, ByVal COMUNE As String, ByVal PR As String, _
                               ByVal CAP As String, ByVal INDIRIZZO As String, ByVal TEL_FAX As String, _
                               ByVal EMAIL As String, ByVal CODICEATTIVITA As String, ByVal CODICESEDE As String, _
                               ByVal RCF As String, ByVal RCODICECARICA As String, ByVal RCOGNOME As String, ByVal RNOME As String, _
                               ByVal RCFRS As String, ByVal INTCF As String, ByVal ABACO As Boolean, ByVal CodiceAnaABACO As String)
        ' On any error GestioneERRORE decides: any answer other than N resumes at the statement
        ' after the one that failed, so a failed field write skips only that field; N ends the
        ' whole program.
        On Error GoTo errreturn

        Dim mR As New ADODB.Recordset

        ' If ABACO is True and CodiceAnaABACO is empty, the code stays empty and the row with an
        ' empty CodiceAz is read or created.
        If CodAnaAzienda = "" Then
            If ABACO = True Then
                CodAnaAzienda = CodiceAnaABACO
            Else
                CodAnaAzienda = CreaCodiceAzienda()
            End If
        End If

        ' Cursor type 1 (keyset) with lock type 3 (optimistic) gives an updatable recordset;
        ' FmtSQLPar doubles any quote in the code so it stays inside the literal.
        mR.Open("SELECT * FROM AB_AZIENDE WHERE CodiceAz= '" + FmtSQLPar(CodAnaAzienda) + "'", Base, 1, 3)
        ' No match means a new row is appended; otherwise the found row is overwritten field by
        ' field, so each code keeps a single row.
        If mR.EOF Then mR.AddNew()
        mR.Fields("CodiceAz").Value = CodAnaAzienda
        mR.Fields("CF").Value = CF
        mR.Fields("Persona").Value = Persona
        mR.Fields("COGNOME").Value = COGNOME
        mR.Fields("NOME").Value = NOME
        mR.Fields("RS").Value = RS
        mR.Fields("COMUNE").Value = COMUNE
        mR.Fields("PR").Value = PR
        mR.Fields("CAP").Value = CAP
        mR.Fields("INDIRIZZO").Value = INDIRIZZO
        mR.Fields("TEL_FAX").Value = TEL_FAX
        mR.Fields("EMAIL").Value = EMAIL
        mR.Fields("CODICEATTIVITA").Value = CODICEATTIVITA
        mR.Fields("CODICESEDE").Value = CODICESEDE
        mR.Fields("RCF").Value = RCF
        mR.Fields("RCODICECARICA").Value = RCODICECARICA
        mR.Fields("RCOGNOME").Value = RCOGNOME
        mR.Fields("RNOME").Value = RNOME
        mR.Fields("RCFRS").Value = RCFRS
        mR.Fields("INTCF").Value = INTCF
        mR.Fields("ABACO").Value = ABACO
        ' Writes the new row or the changes; nothing reaches the table before this call.
        mR.Update()
        mR.Close()
        Exit Sub
errreturn:
        If GestioneERRORE(Err.Number, Err.Description, "SalvaAB_AZIENDE", False) <> "N" Then
            Resume Next
        End If
        End
    End Sub

    ''' <summary>
    ''' Proposes a new CodiceAz: starts from the current row count and, while that code is taken,
    ''' tries count plus 1, plus 2 and so on. With four rows coded 2, 3, 4 and 5 it tries 4, then 5,
    ''' then returns 6.
    ''' </summary>
    Public Function CreaCodiceAzienda() As String
        On Error GoTo errreturn

        Dim mR As New ADODB.Recordset
        Dim Codice As String
        Dim val As Integer

        val = 1
        ' Forward-only (0), read-only (1) cursor; only the single COUNT value is read.
        mR.Open("SELECT COUNT(*) FROM AB_AZIENDE", Base, 0, 1)
        ' The numeric count becomes its decimal text, and CodiceAz is matched against that text.
        Codice = mR.Fields(0).Value
        mR.Close()


        ' Loops until a code with no matching row is found; each pass re-reads the count, so rows
        ' added meanwhile shift the next candidate.
        While 1 = 1
            mR.Open("SELECT * FROM AB_AZIENDE WHERE CodiceAz='" & Codice & "'", Base, 0, 1)
            If mR.EOF Then
                mR.Close()
                Exit While
            End If

            mR.Close()
            mR.Open("SELECT COUNT(*) FROM AB_AZIENDE", Base, 0, 1)
            ' The count is numeric, so val is added arithmetically before the result becomes text:
            ' count 4 and val 2 give 6, not 42.
            Codice = mR.Fields(0).Value + val
            val = val + 1
            mR.Close()
        End While

        CreaCodiceAzienda = Codice
        Exit Function
errreturn:
        If GestioneERRORE(Err.Number, Err.Description, "CreaCodiceAzienda", False) <> "N" Then
            Resume Next
        End If
        End
        CreaCodiceAzienda = Codice
    End Function

    ''' <summary>
    ''' Turns text into a whole amount as formatted text. Blank or non-numeric input counts as 0,
    ''' and values strictly between 0 and 1 become 1 so a small positive amount never shows as zero;
    ''' -0.4 is not raised and ends as 0.
    ''' </summary>
    Public Function ArrotondaImporto(ByVal Importo As String) As String

        If Trim(Importo) = "" Then Importo = "0"

        If Not IsNumeric(Importo) Then Importo = "0"

        If CDec(Importo) > 0 And CDec(Importo) < 1 Then Importo = 1

        ' CLng rounds halves to the even neighbour, so 2.5 gives 2 and 3.5 gives 4; FormatNumber
        ' with 0 decimals then adds the culture's group separators, as 1234.6 giving 1,235 under
        ' an English culture.
        ArrotondaImporto = FormatNumber(CLng(Importo), 0)

    End Function

    ''' <summary>
    ''' Same input rules as ArrotondaImporto but with no raise of values below 1 and no separators:
    ''' 1234.6 gives the text 1235 and 0.4 gives 0.
    ''' </summary>
    Public Function FormattaNumero(ByVal Importo As String) As String

        If Trim(Importo) = "" Then Importo = "0"

        If Not IsNumeric(Importo) Then Importo = "0"

        FormattaNumero = CLng(Importo)

    End Function

    ''' <summary>
    ''' Opens a path, URL or executable through the shell's file associations, falling back to an
    ''' Open With prompt or to xdg-open when that start fails.
    ''' </summary>
    Public Sub ApriLink(ByVal ILink As String)
        Dim myProcess As New System.Diagnostics.Process
        ' System folder path, used only by the fallback to tell whether rundll32 is present.
        Dim SysDir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)

        Try
            myProcess.StartInfo.FileName = ILink
            myProcess.StartInfo.Arguments = ""
            ' Shell execution is what lets documents and links start with their associated program
            ' instead of needing an executable.
            myProcess.StartInfo.UseShellExecute = True
            myProcess.Start()


        Catch ex As Exception
            ' Reached when the shell cannot open the target, for example a file type with no
            ' associated program. This shows the Open With dialog; without Windows' rundll32 (Mono
            ' on Linux) xdg-open opens the target. An exception from this second Start reaches the
            ' caller.
            myProcess.StartInfo.FileName = "rundll32.exe"
            myProcess.StartInfo.Arguments = "shell32.dll,OpenAs_RunDLL " & ILink
            If Not System.IO.File.Exists(System.IO.Path.Combine(SysDir, "rundll32.exe")) Then
                myProcess.StartInfo.FileName = "xdg-open"
                ' Backslashes become the platform separator and the whole target is quoted so a
                ' path with spaces stays one argument; shell execution is off because xdg-open
                ' itself is the program being started.
                myProcess.StartInfo.Arguments = """" & ILink.Replace("\"c, System.IO.Path.DirectorySeparatorChar) & """"
                myProcess.StartInfo.UseShellExecute = False
            End If
            myProcess.Start()

        End Try

    End Sub

    ''' <summary>
    ''' Reads the license and then its RestuisciM15GG flag; when the flag is True it opens
    ''' frmLicenza with TipoMessaggio(True, False). The form is shown modeless, so the caller
    ''' continues at once and gets the flag back whatever the user does on the form.
    ''' </summary>
    Public Function VersioneDemo() As Boolean
        Dim M15GG As Boolean

        Dim X As New SKeyLicenzaCU2015.Licenza
        X.RecuperaLicenza()
        X.ControlloLicenza()
        M15GG = X.RestuisciM15GG

        If X.RestuisciM15GG = True Then
            Dim F As New frmLicenza
            F.TipoMessaggio(True, False)
            F.Show()
            F.TopMost = True
        End If
        X = Nothing
        VersioneDemo = M15GG
    End Function

    ''' <summary>
    ''' Mirror of VersioneDemo for RestuisciMultiAzienda, except the form appears when the flag is
    ''' False, with TipoMessaggio(False, True); the flag itself is returned, and
    ''' ProvaLetturaFileTelematico rejects a file with several B records when it is False.
    ''' </summary>
    Public Function VersioneMultiaziendale() As Boolean
        Dim RestuisciMultiAzienda As Boolean

        Dim X As New SKeyLicenzaCU2015.Licenza
        X.RecuperaLicenza()
        X.ControlloLicenza()
        RestuisciMultiAzienda = X.RestuisciMultiAzienda


        If X.RestuisciMultiAzienda = False Then
            Dim F As New frmLicenza
            F.TipoMessaggio(False, True)
            F.Show()
            F.TopMost = True
        End If
        X = Nothing
        VersioneMultiaziendale = RestuisciMultiAzienda
    End Function

    ''' <summary>
    ''' Records the program name and version in the registry and starts the access-log executable
    ''' from the stored update folder, unless the CU2015 Priorità setting is exactly 0.
    ''' </summary>
    Public Sub LanciaLogDiAccesso()
        Dim Priorità As String
        Dim P As String
        Dim Vers As String

        ' GetSetting without a default gives an empty string for a missing value, and an empty
        ' string is not 0, so a missing setting still leads to the launch.
        Priorità = GetSetting("MondoAbacoLiveUpdate", "CU2015", "Priorità")
        If Priorità <> "0" Then

            ' The stored folder, or the default under Program Files, is written straight back so
            ' the setting exists afterwards; it must end with a separator because the executable
            ' name is appended to it.
            P = GetSetting("MondoAbacoLiveUpdate", "Costanti", "PathLiveUpdate", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\WelvaNor\MondoAbacoLiveUpdate\")
            SaveSetting("MondoAbacoLiveUpdate", "Costanti", "PathLiveUpdate", P)
            SaveSetting("MondoAbacoLiveUpdate", "InfoProgramma", "NomeProgramma", "CU2015")
            ' Major followed by minor and revision, each padded to three digits: version 1.2.x.15
            ' gives 1002015. The build number is not used.
            Vers = My.Application.Info.Version.Major & Format(My.Application.Info.Version.Minor, "000") & Format(My.Application.Info.Version.Revision, "000")
            SaveSetting("MondoAbacoLiveUpdate", "InfoProgramma", "RelProgramma", Vers)

            ' Nothing starts when the executable is missing; ApriLink returns once the process has
            ' started, so the log program runs alongside this one.
            If System.IO.File.Exists(P & "MondoAbacoLogAccesso.exe") = True Then
                ApriLink(P & "MondoAbacoLogAccesso.exe")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts the update executable at most once per day in automatic mode, and on every call with
    ''' Automatico False or with Priorità set to 0. The day of the last launch is kept as text in
    ''' the descrizione field of the _COSTANTI row whose CODICE is AGGIORNAMENTO.
    ''' </summary>
    Public Sub ControlloAggiornamentoSito(ByVal Automatico As Boolean)
        Dim mR As New ADODB.Recordset
        Dim DaAggiornare As Boolean
        Dim Priorità As String

        DaAggiornare = False

        Priorità = GetSetting("MondoAbacoLiveUpdate", "CU2015", "Priorità")

        Try
            ' Priorità 0 turns an automatic check into a forced one: Automatico becomes False,
            ' which sets DaAggiornare True below.
            If Priorità = "0" Then
                Automatico = False
            End If

            If Automatico = True Then
                mR.Open("SELECT * FROM _COSTANTI WHERE CODICE='AGGIORNAMENTO'", Base, 1, 3)
                ' First automatic run: the row is created stamped with today and the launch
                ' happens right away.
                If mR.EOF Then
                    mR.AddNew()
                    mR.Fields("Codice").Value = "AGGIORNAMENTO"
                    mR.Fields("descrizione").Value = CStr(CDate(FormatDateTime(Now, vbShortDate)))
                    mR.Update()
                    DaAggiornare = True
                Else
                    ' A stored value that is not a date keeps DaAggiornare False, so automatic
                    ' mode never launches until a forced run restamps the row.
                    If IsDate(mR.Fields("descrizione").Value) Then
                        ' Only the date parts are compared, so a stamp from today blocks the
                        ' launch and a stamp from yesterday allows it.
                        If CDate(FormatDateTime(Now, DateFormat.ShortDate)) > CDate(FormatDateTime(mR.Fields("descrizione").Value, DateFormat.ShortDate)) Then
                            DaAggiornare = True
                        End If
                    End If
                End If
                mR.Close()
            Else
                DaAggiornare = True
            End If

            If DaAggiornare = True Then

                Dim P As String
                Dim Vers As String

                P = GetSetting("MondoAbacoLiveUpdate", "Costanti", "PathLiveUpdate", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\WelvaNor\MondoAbacoLiveUpdate\")
                SaveSetting("MondoAbacoLiveUpdate", "Costanti", "PathLiveUpdate", P)
                SaveSetting("MondoAbacoLiveUpdate", "InfoProgramma", "NomeProgramma", "CU2015")
                Vers = My.Application.Info.Version.Major & Format(My.Application.Info.Version.Minor, "000") & Format(My.Application.Info.Version.Revision, "000")
                SaveSetting("MondoAbacoLiveUpdate", "InfoProgramma", "RelProgramma", Vers)

                If System.IO.File.Exists(P & "MondoAbacoLiveUpdate.exe") = True Then
                    ApriLink(P & "MondoAbacoLiveUpdate.exe")
                End If

                ' Restamps the row with today after the launch attempt, even when the executable
                ' was missing; in a forced run with no row yet, nothing is created.
                mR.Open("SELECT * FROM _COSTANTI WHERE CODICE='AGGIORNAMENTO'", Base, 1, 3)
                If Not mR.EOF Then
                    mR.Fields("Codice").Value = "AGGIORNAMENTO"
                    mR.Fields("descrizione").Value = CStr(CDate(FormatDateTime(Now, vbShortDate)))
                    mR.Update()
                End If
                mR.Close()
            End If


        Catch ex As Exception
            ' Any failure, database errors included, is shown with the information icon (64) and
            ' the check ends without rethrowing.
            MsgBox(ex.Message, 64, "Controllo:")

        End Try

    End Sub


    ''' <summary>
    ''' Thread.Sleep takes milliseconds, so the argument is a count of milliseconds whatever its
    ''' name: Aspetta(500) pauses half a second. Values beyond the Integer range make CInt throw.
    ''' </summary>
    Public Sub Aspetta(ByVal Secondi As Long)
        Dim att As Integer
        att = CInt(Secondi)
        Threading.Thread.Sleep(att)
    End Sub


    ''' <summary>
    ''' Compares version V (MajV, MinV, RevV) with N. Equal versions give False, because no test
    ''' jumps to VSDA and Exit Function returns the function's default value.
    ''' </summary>
    Public Function ControlloVersione(ByVal MajV As Integer, ByVal MinV As Integer, ByVal RevV As Integer, ByVal MajN As Integer, ByVal MinN As Integer, ByVal RevN As Integer, ByVal Minore As Boolean) As Boolean
        Dim OK As Boolean

        OK = False
        ' With Minore True, True only when V is lower than N in major, minor, revision order:
        ' (1,2,3) against (1,2,4) gives True, (2,0,5) against (1,3,0) gives False.
        If Minore = True Then
            If MajV < MajN Then GoTo VSDA
            If MinV < MinN Then
                If MajV <= MajN Then GoTo VSDA
            End If

            ' The revision decides only when V's major and minor are both no higher than N's:
            ' (1,3,1) against (1,2,5) fails the minor check and gives False.
            If RevV < RevN Then
                If MajV <= MajN Then
                    If MinV <= MinN Then GoTo VSDA
                End If
            End If
        Else
            ' With Minore False the same tests run with V and N swapped, so True means V is higher
            ' than N: (1,2,5) against (1,2,3) reaches VSDA through the revision test.
            If MajN < MajV Then GoTo VSDA
            If MinN < MinV Then
                If MajN <= MajV Then GoTo VSDA
            End If

            If RevN < RevV Then
                If MajN <= MajV Then
                    If MinN <= MinV Then GoTo VSDA
                End If
            End If
        End If

        Exit Function
VSDA:
        OK = True
        Return OK
    End Function

    ''' <summary>
    ''' Wraps a date as an SQL literal: # delimiters for ACCESS, single quotes for any other
    ''' TipoConnessione. The default pattern puts the month before the day.
    ''' </summary>
    Public Function DQ(ByVal DataVB As Date, Optional ByVal Formato As String = "MM/dd/yyyy", Optional ByVal TipoConnessione As String = "ACCESS") As String

        If TipoConnessione = "ACCESS" Then
            DQ = "#" & Format(DataVB, Formato) & "#"
        Else
            DQ = "'" & Format(DataVB, Formato) & "'"
        End If

    End Function

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal: a'b becomes a''b
    ''' and '' becomes ''''. Empty text comes back empty.
    ''' </summary>
    Public Function FmtSQLPar(ByVal Par As String) As String

        Dim i% = 1
        Do While i% <= Len(Par)
            If Mid(Par, i%, 1) = "'" Then
                ' For a'b with i% at 2, a' plus a quote plus b gives a''b; the extra i% step below
                ' skips the inserted quote so it is not doubled again.
                Par = Left(Par, i%) & "'" & Mid(Par, i% + 1)
                i% = i% + 1
            End If
            i% = i% + 1
        Loop

        FmtSQLPar = Par

    End Function


    ''' <summary>
    ''' Writes schema.ini in sPath, replacing any existing one, describing sFileName for the text
    ''' driver: no header row, ANSI, semicolon-delimited, with iNCampi columns all read as text.
    ''' sPath must end with a separator because the name is appended directly.
    ''' </summary>
    Public Function CreateSchemaFile(ByVal sPath As String, ByVal sFileName As String, ByVal iNCampi As Integer) As Boolean
        Dim iCont As Integer
        Using sw As New System.IO.StreamWriter(sPath & "schema.ini")

            sw.WriteLine("[" & sFileName & "]")
            sw.WriteLine("ColNameHeader = False")
            sw.WriteLine("CharacterSet = ANSI")
            sw.WriteLine("Format = Delimited(;)")
            ' MaxScanRows 0 makes the driver scan every row when inferring types; the explicit
            ' Text columns below keep every value as text.
            sw.WriteLine("MaxScanRows = 0")


            ' One line per column, numbered from 1: iNCampi 3 gives Col1 to Col3, each named after
            ' its position and typed Text; 0 writes no column lines.
            For iCont = 0 To iNCampi - 1
                sw.WriteLine("Col" & Format(iCont + 1, "") & "=Col" & Format(iCont + 1, "") & "  Text")
            Next
            ' Returns True whenever the file was written; a failure to create it throws to the
            ' caller rather than returning False.
            CreateSchemaFile = True

            sw.Close()
        End Using
    End Function

    ''' <summary>
    ''' Maps True to X and False to an empty string; DaXABoolean reverses the mapping.
    ''' </summary>
    Public Function DaBooleanAX(ByVal Valore As Boolean) As String

        If Valore Then
            DaBooleanAX = "X"
        Else
            DaBooleanAX = ""
        End If

    End Function

    Public Function DaXABoolean(ByVal Valore As String) As Boolean

        ' Only an exact uppercase X counts as True; a lowercase x, a padded X or any other text
        ' gives False.
        If Valore = "X" Then
            DaXABoolean = True
        Else
            DaXABoolean = False
        End If

    End Function

    ''' <summary>
    ''' Opens BaseAbaco from the AbaAziendale registry settings and returns True only after the open
    ''' succeeds. When CartellaProgramma is unset it returns False and leaves BaseAbaco untouched.
    ''' </summary>
    Public Function ApriDBAbaco() As Boolean
        Dim NomeServerSQL As String = ""
        Dim NomeDBSQL As String = ""
        Dim TipoServer As String = ""
        Dim PathDBAccess As String = ""
        Dim ConnectionString As String = ""
        Dim DBAbacoAperto As Boolean = False

        If GetSetting("AbaAziendale", "Costanti", "CartellaProgramma", "") <> "" Then

            ' A missing TipoServer counts as ACCESS; any other value selects the SQL Server
            ' branch.
            TipoServer = GetSetting("AbaAziendale", "Costanti", "TipoServer", "ACCESS")
            ConnectionString = ""
            NomeServerSQL = ""
            NomeDBSQL = ""
            PathDBAccess = ""


            If TipoServer = "ACCESS" Then
                PathDBAccess = GetSetting("AbaAziendale", "Costanti", "PathDBAccess", "")
                NomeServerSQL = ""
                NomeDBSQL = ""
                ' Jet OLE DB 4.0 connection to the database file, opened read-write and shared
                ' with other users.
                ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathDBAccess & ";Mode=ReadWrite|Share Deny None;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

            Else
                PathDBAccess = ""
                ' Choosing a server also blanks the stored Access path in the registry.
                SaveSetting("AbaAziendale", "Costanti", "PathDBAccess", "")
                NomeServerSQL = GetSetting("AbaAziendale", "Costanti", "NomeServerSQL", "")
                NomeDBSQL = GetSetting("AbaAziendale", "Costanti", "NomeDBSQL", "")
                ConnectionString = "Provider=sqloledb;Data Source=" + NomeServerSQL + ";Initial Catalog=" + NomeDBSQL + ";User Id=ABACOAZIENDALE;Password=DB_PASSWORD_PLACEHOLDER"

            End If

            BaseAbaco.ConnectionString = ConnectionString
            ' No error handling here: a failed Open throws to the caller. ADO refuses to open a
            ' connection that is already open, so BaseAbaco must be closed before a second call.
            BaseAbaco.Open()
            DBAbacoAperto = True
        End If
        ApriDBAbaco = DBAbacoAperto
    End Function

    ''' <summary>
    ''' Returns the first data row of the grid whose cell at NColonnaPIVA equals ValorePIVA and
    ''' whose cell at NColonnaCF equals ValoreCF, or Nothing. Column numbers arrive as text and are
    ''' converted with CInt.
    ''' </summary>
    Public Function CercaCFPIVAInItem(ByVal ListaR As Janus.Windows.GridEX.GridEX, ByVal NColonnaPIVA As String, ByVal ValorePIVA As String, ByVal NColonnaCF As String, ByVal ValoreCF As String) As Janus.Windows.GridEX.GridEXRow
        Dim Lista As Janus.Windows.GridEX.GridEXRow()
        ' Runs before On Error is set, so a failure here reaches the caller rather than
        ' GestioneERRORE.
        Lista = ListaR.GetDataRows()
        Dim numF As Integer
        CercaCFPIVAInItem = Nothing

        On Error GoTo errreturn
        CercaCFPIVAInItem = Nothing
        For numF = 0 To Lista.Length - 1
            ' Both cells must match; the loop stops at the first such row, so later rows with the
            ' same values are never returned.
            If Lista(numF).Cells(CInt(NColonnaPIVA)).Value = ValorePIVA Then
                If Lista(numF).Cells(CInt(NColonnaCF)).Value = ValoreCF Then
                    CercaCFPIVAInItem = Lista(numF)
                    Exit For
                End If
            End If
        Next
Uscita:
        Exit Function
errreturn:
        ' Any answer other than N resumes at the statement after the one that failed; N ends the
        ' program.
        If GestioneERRORE(Err.Number, Err.Description, "CercaCFPIVAInItem", False) <> "N" Then
            Resume Next
        End If
        End
        Resume Uscita
    End Function

    ''' <summary>
    ''' Single-column form of CercaCFPIVAInItem: returns the first data row whose cell at
    ''' NColonnaRagSoc equals ValoreRagSoc, or Nothing, with the same error handling.
    ''' </summary>
    Public Function CercaRAGSOCInItem(ByVal ListaR As Janus.Windows.GridEX.GridEX, ByVal NColonnaRagSoc As String, ByVal ValoreRagSoc As String) As Janus.Windows.GridEX.GridEXRow
        Dim Lista As Janus.Windows.GridEX.GridEXRow()
        Lista = ListaR.GetDataRows()
        Dim numF As Integer
        CercaRAGSOCInItem = Nothing

        On Error GoTo errreturn
        CercaRAGSOCInItem = Nothing
        For numF = 0 To Lista.Length - 1
            If Lista(numF).Cells(CInt(NColonnaRagSoc)).Value = ValoreRagSoc Then
                CercaRAGSOCInItem = Lista(numF)
                Exit For
            End If
        Next
Uscita:
        Exit Function
errreturn:
        If GestioneERRORE(Err.Number, Err.Description, "CercaAnagInItem", False) <> "N" Then
            Resume Next
        End If
        End
        Resume Uscita
    End Function

    ''' <summary>
    ''' Shows a fixed information box listing checks to make on imported data; the 3600 euro figure
    ''' is part of the text and not taken from ImportoMassimo.
    ''' </summary>
    Public Sub Messaggio()
        MsgBox("Attenzione! I dati importati da Mondo Abaco devono essere controllati nel merito. In particolare verificare: " + System.Environment.NewLine + "- Partite IVA  e codici fiscali errati o mancanti" + System.Environment.NewLine + "- Acquisti di forniture di servizi da escludere (es. gas, energia elettrica, ecc...)" + System.Environment.NewLine + "- Corrispettivi e ricevute fiscali pari o superiori a 3600 euro" + System.Environment.NewLine + "- Operazioni particolari (San Marino e operazioni Intrastat)" + System.Environment.NewLine + "- Dati anagrafici soggetti non residenti da integrare", vbInformation, "Controllo:")
    End Sub

    ''' <summary>
    ''' Looks up a municipality name in _Comuni and returns the first match's ProvinciaID, or an
    ''' empty string when no row matches or the value is null.
    ''' </summary>
    Public Function ProvinciaDaComune(ByVal Comune As String) As String
        On Error GoTo errreturn
        Dim mR As New ADODB.Recordset
        ProvinciaDaComune = ""
        mR.Open("SELECT ProvinciaID FROM _Comuni WHERE Comune='" & FmtSQLPar(Comune) & "'", Base, 1, 1)
        If Not mR.EOF Then
            If Not IsDBNull(mR.Fields("ProvinciaID").Value) Then
                ProvinciaDaComune = mR.Fields("ProvinciaID").Value
            End If
        End If
        mR.Close()
        Exit Function
errreturn:
        ' Restores the default cursor before the error dialog; this handler has no End, so an N
        ' answer returns the result set so far, an empty string unless the lookup already
        ' succeeded.
        System.Windows.Forms.Cursor.Current = Cursors.Default
        If GestioneERRORE(Err.Number, Err.Description, "ProvinciaDaComune", False) <> "N" Then
            Resume Next
        End If
    End Function

    ''' <summary>
    ''' Returns the CodiceFiscale column for a municipality name, or an empty string when no row
    ''' matches; the name goes through FmtSQLPar first.
    ''' </summary>
    Public Function CodiceComuneDaComune(ByVal Comune As String) As String
        On Error GoTo errreturn
        Dim mR As New ADODB.Recordset
        CodiceComuneDaComune = ""
        mR.Open("SELECT CodiceFiscale FROM _Comuni WHERE Comune='" & FmtSQLPar(Comune) & "'", Base, 0, 1)
        If Not mR.EOF Then
            CodiceComuneDaComune = mR.Fields("CodiceFiscale").Value
        End If
        mR.Close()
        Exit Function
errreturn:
        System.Windows.Forms.Cursor.Current = Cursors.Default
        If GestioneERRORE(Err.Number, Err.Description, "CodiceComuneDaPRComune", False) <> "N" Then
            Resume Next
        End If
        End
    End Function

    ''' <summary>
    ''' Resets the model fields to Nothing; with AncheD False the Dato slots keep their values. The
    ''' connections, CodAnaAzienda and the other settings above are left alone.
    ''' </summary>
    Public Sub SvuotaDati(Optional ByVal AncheD As Boolean = True)
        Dim i As Integer

        If AncheD = True Then
            ' LBound and UBound keep the loop in step with the declared size of Dato.
            For i = LBound(Dato) To UBound(Dato)
                Dato(i) = Nothing
            Next
        End If

        DB001001 = Nothing
        DB001002 = Nothing
        DB001003 = Nothing
        DB001004 = Nothing
        DB001005 = Nothing
        DB001006 = Nothing
        DB001007 = Nothing
        DB001008 = Nothing
        DB001009 = Nothing
        DB001010 = Nothing
        DB001011 = Nothing
        DB001012 = Nothing
        DB001016 = Nothing
        DB001017 = Nothing
        DB001019 = Nothing
        DB001020 = Nothing
        DB001021 = Nothing
        DB001023 = Nothing
        DB001024 = Nothing
        DB001031 = Nothing
        DB001032 = Nothing
        DB001033 = Nothing
        DB001034 = Nothing
        DB001035 = Nothing
        DB001036 = Nothing
        DB001037 = Nothing
        DB001038 = Nothing
        DB001051 = Nothing
        DB001052 = Nothing
        DB001053 = Nothing
        DB001054 = Nothing
        DB001055 = Nothing
        DB001056 = Nothing
        DB001057 = Nothing
        DB001058 = Nothing
        DB001061 = Nothing
        DB001062 = Nothing
        DB001063 = Nothing
        DB001064 = Nothing
        DB001065 = Nothing
        DB001066 = Nothing
        DB001067 = Nothing
        DB001068 = Nothing
        DB001071 = Nothing
        DB001072 = Nothing
        DB001073 = Nothing
        DB001074 = Nothing
        DB001075 = Nothing
        DB001076 = Nothing
        DB001077 = Nothing
        DB001078 = Nothing
        DB001079 = Nothing
        DB001080 = Nothing
        DB001081 = Nothing
        DB001082 = Nothing
        DB001101 = Nothing
        DB001102 = Nothing
        DB001103 = Nothing
        DB001104 = Nothing
        DB001105 = Nothing
        DB001106 = Nothing
        DB001107 = Nothing
        DB001108 = Nothing
        DB001109 = Nothing
        DB001110 = Nothing
        DB001111 = Nothing
        DB001112 = Nothing
        DB001113 = Nothing
        DB001114 = Nothing
        DB001115 = Nothing
        DB001116 = Nothing
        DB001117 = Nothing
        DB001118 = Nothing
        DB001119 = Nothing
        DB001120 = Nothing
        DB001121 = Nothing
        DB001141 = Nothing
        DB001142 = Nothing
        DB001143 = Nothing
        DB001144 = Nothing
        DB001145 = Nothing
        DB001146 = Nothing
        DB001147 = Nothing
        DB001148 = Nothing
        DB001149 = Nothing
        DB001150 = Nothing
        DB001151 = Nothing
        DB001152 = Nothing
        DB001153 = Nothing
        DB001161 = Nothing
        DB001162 = Nothing
        DB001163 = Nothing
        DB001164 = Nothing
        DB001166 = Nothing
        DB001171 = Nothing
        DB001172 = Nothing
        DB001173 = Nothing
        DB001174 = Nothing
        DB001175 = Nothing
        DB001184 = Nothing
        DB001186 = Nothing
        DB001191 = Nothing
        DB001192 = Nothing
        DB001201 = Nothing
        DB001202 = Nothing
        DB001203 = Nothing
        DB001204 = Nothing
        DB001205 = Nothing
        DB001221 = Nothing
        DB001222 = Nothing
        DB001223 = Nothing
        DB001241 = Nothing
        DB001242 = Nothing
        DB001243 = Nothing
        DB001244 = Nothing
        DB001245 = Nothing
        DB001246 = Nothing
        DB001261 = Nothing
        DB001262 = Nothing
        DB001263 = Nothing
        DB001264 = Nothing
        DB001301 = Nothing
        DB001302 = Nothing
        DB001303 = Nothing
        DB001304 = Nothing
        DB001305 = Nothing
        DB001308 = Nothing
        DB001309 = Nothing
        DB001310 = Nothing
        DB001311 = Nothing
        DB001312 = Nothing
        DB001313 = Nothing
        DB001314 = Nothing
        DB001315 = Nothing
        DB001316 = Nothing
        DB001317 = Nothing
        DB001323 = Nothing
        DB001324 = Nothing
        DB001326 = Nothing
        DB001327 = Nothing
        DB001328 = Nothing
        DB001329 = Nothing
        DB001330 = Nothing
        DB001331 = Nothing
        DB001401 = Nothing
        DB001402 = Nothing
        DB001403 = Nothing
        DB001404 = Nothing
        DB001405 = Nothing
        DB001406 = Nothing
        DB001407 = Nothing
        DB001408 = Nothing
        DB001409 = Nothing
        DB001410 = Nothing
        DB001411 = Nothing
        DB001412 = Nothing
        DB001413 = Nothing
        DB801001 = Nothing
        DB801004 = Nothing
        DB801005 = Nothing
        DB802001 = Nothing
        DB802004 = Nothing
        DB802005 = Nothing
        DB802006 = Nothing
        DB802A07 = Nothing
        DB802B07 = Nothing
        DB802008 = Nothing
        DB803001 = Nothing
        DB803004 = Nothing
        DB803005 = Nothing
        DB803006 = Nothing
        DB803A07 = Nothing
        DB803B07 = Nothing
        DB803008 = Nothing
        DB804001 = Nothing
        DB804004 = Nothing
        DB804005 = Nothing
        DB804006 = Nothing
        DB804A07 = Nothing
        DB804B07 = Nothing
        DB804008 = Nothing
        DB805001 = Nothing
        DB805004 = Nothing
        DB805005 = Nothing
        DB805006 = Nothing
        DB805A07 = Nothing
        DB805B07 = Nothing
        DB805008 = Nothing
        DB806001 = Nothing
        DB806004 = Nothing
        DB806005 = Nothing
        DB806006 = Nothing
        DB806A07 = Nothing
        DB806B07 = Nothing
        DB806008 = Nothing
        DB807001 = Nothing
        DB807004 = Nothing
        DB807005 = Nothing
        DB807006 = Nothing
        DB807A07 = Nothing
        DB807B07 = Nothing
        DB807008 = Nothing
        DB808001 = Nothing
        DB808004 = Nothing
        DB808005 = Nothing
        DB808006 = Nothing
        DB808A07 = Nothing
        DB808B07 = Nothing
        DB808008 = Nothing
        DB809001 = Nothing
        DB809004 = Nothing
        DB809005 = Nothing
        DB809006 = Nothing
        DB809A07 = Nothing
        DB809B07 = Nothing
        DB809008 = Nothing
        DB810001 = Nothing
        DC001001 = Nothing
        DC001002 = Nothing
        DC001003 = Nothing
        DC001004 = Nothing
        DC001005 = Nothing
        DC001006 = Nothing
        DC001007 = Nothing
        DC001008 = Nothing
        DC001009 = Nothing
        DC001010 = Nothing
        DC001011 = Nothing
        DC001012 = Nothing
        DC001013 = Nothing
        DC001014 = Nothing
        DC001015 = Nothing
        DC001016 = Nothing
        DC001017 = Nothing
        DC001018 = Nothing
        DC001A19 = Nothing
        DC001B19 = Nothing
        DC001020 = Nothing
        DC001021 = Nothing
        DC001022 = Nothing
        DC001023 = Nothing
        DC001024 = Nothing
        DC001025 = Nothing
        DC001026 = Nothing
        DC001027 = Nothing
        DC001028 = Nothing
        DC001029 = Nothing
        DC001030 = Nothing
        DC001031 = Nothing
        DC001032 = Nothing
        DC001033 = Nothing
        DC001034 = Nothing
        DC001035 = Nothing
        DC001036 = Nothing
        DC001037 = Nothing
        DC001038 = Nothing
        DC001039 = Nothing
        DC001040 = Nothing
        Annotazioni = Nothing

        AU001001 = Nothing
        AU001002 = Nothing
        AU001003 = Nothing
        AU001004 = Nothing
        AU001005 = Nothing
        AU001006 = Nothing
        AU001007 = Nothing
        AU001008 = Nothing
        AU001009 = Nothing
        AU001010 = Nothing
        AU001011 = Nothing
        AU001012 = Nothing
        AU001013 = Nothing
        AU001014 = Nothing
        AU001015 = Nothing
        AU001016 = Nothing
        AU001017 = Nothing
        AU001018 = Nothing
        AU001019 = Nothing
        AU001020 = Nothing
        AU001021 = Nothing
        AU001022 = Nothing
        AU001023 = Nothing


    End Sub

    ''' <summary>
    ''' Checks the file NF: the first non-blank line must start with the header prefix, and a file
    ''' with more than one B record also needs VersioneMultiaziendale to return True. A file with no
    ''' non-blank lines passes, because the header test never runs.
    ''' </summary>
    Public Function ProvaLetturaFileTelematico(ByVal NF As String) As Boolean
        Dim OK As Boolean = True
        Dim riga As String = ""
        Dim NessunoTipoA As Boolean = True
        Dim Numero As Long = 0
        Dim TipoRecord As String

        Try
            Using myFile As New System.IO.StreamReader(NF)
                Do
                    riga = myFile.ReadLine
                    ' ReadLine gives Nothing at end of file, which ends the loop.
                    If Not riga Is Nothing Then
                        ' Blank lines skip the header test and leave NessunoTipoA unchanged.
                        If Trim(riga) = "" Then
                        Else
                            ' The first 20 characters must match the header prefix exactly, spaces
                            ' included. Only the first non-blank line is checked: NessunoTipoA turns
                            ' False after it, so later record types pass.
                            If Not Mid(riga, 1, 20) = "A              CUR15" Then
                                If NessunoTipoA = True Then
                                    OK = False
                                    MsgBox("Il file non è un flusso di tipo corretto.", 48, "Controllo file")
                                    Exit Do
                                End If
                            End If
                            NessunoTipoA = False
                        End If
                        ' Blank lines also reach this and give an empty type; only lines whose
                        ' first character is B are counted.
                        TipoRecord = Trim(Mid(riga, 1, 1))
                        If TipoRecord = "B" Then
                            Numero = Numero + 1
                        End If
                    Else
                        Exit Do
                    End If
                Loop
                myFile.Close()
                ' Two or more B records need VersioneMultiaziendale to return True; otherwise Exit
                ' Function returns the function's default False, and leaving the Using block
                ' disposes the reader.
                If Numero > 1 Then
                    If Not VersioneMultiaziendale() Then
                        OK = False
                        Exit Function
                    End If
                End If
            End Using

        Catch ex As Exception
            ' A missing or unreadable file lands here: the exception text is shown and False is
            ' returned.
            OK = False
            MsgBox("Errore durante la lettura del file. " & ex.Message, 48, "Controllo file")

        End Try

        Return OK
    End Function

End Module

''' <summary>
''' Brings an existing database up to the schema this program expects and stamps it with the running
''' application version. Conversioni reads the stored version from _RELEASE, runs Conversione, then
''' writes the application version back. Conversione adds each column that VerifiEsistenzaCampo
''' reports missing and backfills it. For tables H, G1 and G2 it also rebuilds the primary key
''' through CreaChiave. All routines share the module-wide connection Base, which they close and
''' reopen between schema changes.
''' </summary>
Module basConversioni
    Private Fase As String = ""
    Private VersioneCheConverte As String
    Private VersioneDatabase As String

    Public Function Conversioni() As Boolean
        On Error GoTo Errore
        Dim Apertura As Boolean
        Dim Rs As New ADODB.Recordset

        ' Builds a nine-digit version string with three zero-padded digits per part, so version
        ' 2.5.13 gives "002005013".
        VersioneCheConverte = Format(My.Application.Info.Version.Major, "000") & Format(My.Application.Info.Version.Minor, "000") & Format(My.Application.Info.Version.Build, "000")
        ' Default kept when _RELEASE has no row, or when Major, Minor or Revision is null or not
        ' numeric.
        VersioneDatabase = "001000000"

        ' Cursor type 3 and lock type 3 are ADO's static cursor with optimistic locking; only the
        ' first row is read.
        Rs.Open("SELECT * FROM _RELEASE", Base, 3, 3)
        If Not Rs.EOF Then
            If Not IsDBNull(Rs!Major) Then
                If IsNumeric(Rs!Major) Then
                    If Not IsDBNull(Rs!Minor) Then
                        If IsNumeric(Rs!Minor) Then
                            If Not IsDBNull(Rs!Revision) Then
                                If IsNumeric(Rs!Revision) Then
                                    VersioneDatabase = Format(Rs!Major, "000") & Format(Rs!Minor, "000") & Format(Rs!Revision, "000")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Rs.Close()

        Conversione()

        Apertura = True
        If Apertura Then
            ' Reopens _RELEASE after the conversion and overwrites its first row, adding one if
            ' the table is empty, so the next start reads the current application version.
            Rs.Open("SELECT * FROM _RELEASE", Base, 3, 3)
            If Rs.EOF Then
                Rs.AddNew()
            End If
            Rs!Major = Format(My.Application.Info.Version.Major, "000")
            Rs!Minor = Format(My.Application.Info.Version.Minor, "000")
            Rs!Revision = Format(My.Application.Info.Version.Build, "000")
            Rs.Update()
            Rs.Close()
        End If

        Conversioni = Apertura
        Exit Function

Errore:
        ' A "Y" answer resumes at the statement after the failing one; any other answer ends the
        ' whole program with End.
        If GestioneERRORE(AccertaErrore().Numero, AccertaErrore().Descrizione, "Conversioni") <> "N" Then Resume Next
        End
    End Function

    ''' <summary>
    ''' Each block runs only when its column is missing, so repeated runs leave converted tables
    ''' untouched. The NULL backfills for TIPOINVIO, PROTOCOLLO_SOST_ANN and PROTOCOLLO run on every
    ''' call but only touch NULL rows.
    ''' </summary>
    Private Sub Conversione()
        If Not VerifiEsistenzaCampo("D", "ORDINEINTERNO") Then
            Base.Execute("ALTER TABLE D ADD COLUMN ORDINEINTERNO TEXT (50) NULL")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE D SET ORDINEINTERNO='' WHERE ORDINEINTERNO IS NULL")
        End If

        If Not VerifiEsistenzaCampo("D", "NMODULIG") Then
            Base.Execute("ALTER TABLE D ADD COLUMN NMODULIG INTEGER")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE D SET NMODULIG=0 WHERE NMODULIG IS NULL")
            ' Runs after the zero fill, so a row with QUADROG = 3 ends with NMODULIG = 1, while
            ' rows with QUADROG = 0 or NULL keep 0.
            Base.Execute("UPDATE D SET NMODULIG=1 WHERE QUADROG<>0")
        End If

        If Not VerifiEsistenzaCampo("D", "NMODULIH") Then
            Base.Execute("ALTER TABLE D ADD COLUMN NMODULIH INTEGER")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE D SET NMODULIH=0 WHERE NMODULIH IS NULL")
            Base.Execute("UPDATE D SET NMODULIH=1 WHERE QUADROH<>0")
        End If

        If Not VerifiEsistenzaCampo("H", "MODULO") Then
            Base.Execute("ALTER TABLE H ADD COLUMN MODULO INTEGER")
            Base.Close()
            Base.Open()
            ' MODULO is filled before CreaChiave makes it part of the primary key, because key
            ' columns cannot hold NULL; all existing rows become module 1.
            Base.Execute("UPDATE H SET MODULO=1 WHERE MODULO IS NULL")
            Base.Close()
            Base.Open()
            CreaChiave("H", "ID, PROGRESSIVO, CodiceAz, CF, MODULO")
        End If

        If Not VerifiEsistenzaCampo("G1", "MODULO") Then
            Base.Execute("ALTER TABLE G1 ADD COLUMN MODULO INTEGER")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE G1 SET MODULO=1 WHERE MODULO IS NULL")
            Base.Close()
            Base.Open()
            CreaChiave("G1", "ID, PROGRESSIVO, CodiceAz, CF, MODULO")
        End If

        If Not VerifiEsistenzaCampo("G2", "MODULO") Then
            Base.Execute("ALTER TABLE G2 ADD COLUMN MODULO INTEGER")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE G2 SET MODULO=1 WHERE MODULO IS NULL")
            Base.Close()
            Base.Open()
            CreaChiave("G2", "ID, PROGRESSIVO, CodiceAz, CF, MODULO")
        End If

        If Not VerifiEsistenzaCampo("AB_FRONTESPIZIO", "FIRMAST") Then
            Base.Execute("ALTER TABLE AB_FRONTESPIZIO ADD COLUMN FIRMAST TEXT (30) NULL")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE AB_FRONTESPIZIO SET FIRMAST='' WHERE FIRMAST IS NULL")
        End If

        If Not VerifiEsistenzaCampo("AB_FRONTESPIZIO", "FIRMASTINT") Then
            Base.Execute("ALTER TABLE AB_FRONTESPIZIO ADD COLUMN FIRMASTINT TEXT (30) NULL")
            Base.Close()
            Base.Open()
            Base.Execute("UPDATE AB_FRONTESPIZIO SET FIRMASTINT='' WHERE FIRMASTINT IS NULL")
        End If

        If Not VerifiEsistenzaCampo("D", "TIPOINVIO") Then
            Base.Execute("ALTER TABLE D ADD COLUMN TIPOINVIO TEXT (1) NULL")
            Base.Close()
            Base.Open()
        End If
        ' Sits outside the If, so NULLs are filled on every run, including rows saved later
        ' without a value.
        Base.Execute("UPDATE D SET TIPOINVIO='0' WHERE TIPOINVIO IS NULL")

        If Not VerifiEsistenzaCampo("D", "PROTOCOLLO_SOST_ANN") Then
            Base.Execute("ALTER TABLE D ADD COLUMN PROTOCOLLO_SOST_ANN TEXT (17) NULL")
            Base.Close()
            Base.Open()
        End If
        Base.Execute("UPDATE D SET PROTOCOLLO_SOST_ANN='0' WHERE PROTOCOLLO_SOST_ANN IS NULL")

        If Not VerifiEsistenzaCampo("D", "PROTOCOLLO") Then
            Base.Execute("ALTER TABLE D ADD COLUMN PROTOCOLLO TEXT (6) NULL")
            Base.Close()
            Base.Open()
        End If
        Base.Execute("UPDATE D SET PROTOCOLLO='000000' WHERE PROTOCOLLO IS NULL")

        If Not VerifiEsistenzaCampo("AB_FRONTESPIZIO", "DATACREAZIONEMOD") Then
            ' No backfill follows, so existing rows keep a NULL DATACREAZIONEMOD.
            Base.Execute("ALTER TABLE AB_FRONTESPIZIO ADD COLUMN DATACREAZIONEMOD DATE NULL")
            Base.Close()
            Base.Open()
        End If

        If Not VerifiEsistenzaCampo("AB_FRONTESPIZIO", "TIPO_IMPEGNO") Then
            Base.Execute("ALTER TABLE AB_FRONTESPIZIO ADD COLUMN TIPO_IMPEGNO TEXT (1) NULL")
            Base.Close()
            Base.Open()
            ' Rows whose IMPEGNO is NULL match neither UPDATE and keep a NULL TIPO_IMPEGNO.
            Base.Execute("UPDATE AB_FRONTESPIZIO SET TIPO_IMPEGNO='1' WHERE IMPEGNO<>0")
            Base.Execute("UPDATE AB_FRONTESPIZIO SET TIPO_IMPEGNO='2' WHERE IMPEGNO=0")
        End If

    End Sub

    ''' <summary>
    ''' Opens the whole table to scan its field list. Returns True only when a column matches NOME
    ''' case-insensitively and its ADO DefinedSize equals Dimensione; a missing column returns
    ''' False.
    ''' </summary>
    Private Function VerificaDimensioneCampo(ByVal Tabella As String, ByVal NOME As String, ByVal Dimensione As Integer) As Boolean
        Dim Ris As Boolean = False
        Dim RsApp As New ADODB.Recordset
        RsApp.Open("[" & Tabella & "]", Base, 1, 1)
        For Each Campo As ADODB.Field In RsApp.Fields
            If UCase(Campo.Name) = UCase(NOME) Then
                If Campo.DefinedSize = Dimensione Then
                    Ris = True
                Else
                    Ris = False
                End If
                Exit For
            End If
        Next
        RsApp.Close()
        RsApp = Nothing
        Return Ris
    End Function

    ''' <summary>
    ''' Probes the table with a one-row query; any exception, not only a missing table, yields
    ''' False.
    ''' </summary>
    Public Function VerificaEsistenzaTabella(ByVal NOME As String) As Boolean
        Dim Flag As Boolean = True
        Dim R As New ADODB.Recordset

        Try
            R.Open("SELECT TOP 1 * FROM " & NOME & "", Base, 1, 1)
            R.Close()
        Catch ex As Exception
            Flag = False
        End Try
        R = Nothing
        Return Flag
    End Function

    ''' <summary>
    ''' Selects all the listed columns in one query, so ("D", "A", "B") runs SELECT TOP 1 A, B FROM
    ''' [D], and an error from that query gives False. Each call closes and reopens Base with a
    ''' 120-second command timeout.
    ''' </summary>
    Public Function VerifiEsistenzaCampo(ByVal Tabella As String, ByVal ParamArray Campo() As Object) As Boolean
        On Error Resume Next
        Dim Rs As New ADODB.Recordset
        Dim Nome As String = ""
        Dim Sesto As Integer
        For Sesto = LBound(Campo) To UBound(Campo)
            If Sesto = LBound(Campo) Then
                Nome = Campo(Sesto)
            Else
                Nome = Nome & ", " & Campo(Sesto)
            End If
        Next

        Dim Stringa As String

        Base.Close()
        Base.CommandTimeout = 120
        Base.Open()
        Stringa = "SELECT TOP 1 " & Nome & " FROM [" & Tabella & "]"
        Rs.Open(Stringa, Base, 3, 1)
        If Err.Number <> 0 Then
            VerifiEsistenzaCampo = False
        Else
            Rs.Close()
            VerifiEsistenzaCampo = True
        End If
    End Function

    ''' <summary>
    ''' Replaces the constraint named PrimaryKey on Tabella with a primary key over the given
    ''' comma-separated columns. Fase names the step for the error message.
    ''' </summary>
    Private Sub CreaChiave(ByVal Tabella As String, ByVal CampiChiaveDivisiDaVirgola As String)
        Dim Stringa As String
        Fase = "creazione della chiave di " & Tabella
        Stringa = "ALTER TABLE " & Tabella & " DROP CONSTRAINT PrimaryKey"
        ' The drop runs under errore1, so after its failure is ignored or reported, execution
        ' still continues to the ADD.
        On Error GoTo errore1
        Base.Execute(Stringa)
        On Error GoTo Errore
        Base.Close()

        Base.Open()
        Stringa = "ALTER TABLE " & Tabella & " ADD CONSTRAINT PrimaryKey PRIMARY KEY (" & CampiChiaveDivisiDaVirgola & ")"
        On Error GoTo errore1
        Base.Execute(Stringa)
        On Error GoTo Errore
        Base.Close()

        Base.Open()

Exit Sub
errore1:
        ' These error numbers are ignored silently and execution continues with the next
        ' statement. Any other error is shown to the user, and execution then continues the same
        ' way.
        If Err.Number = -2147217900 Or Err.Number = -2147217873 Then
            Resume Next
        End If
        If Err.Number = -2147467259 Then
            Resume Next
        End If
        MsgBox("Blocco nella " & Fase & " " & Err.Description & ". Contattare l'assistenza e comunicare la fase di blocco", vbCritical + vbOKOnly, "Errore Conversioni")
        Resume Next
' Reached only through On Error GoTo Errore, which is re-armed after each Execute; it leaves
' without a message.
Errore:
        Exit Sub
    End Sub
End Module

' Stand-in for ADO's Connection (the COM data library), handing the work to SQLite: the Jet-form
' ConnectionString names the database file in Data Source; the Access SQL of the program is
' translated to SQLite's before it runs; errors reach the caller as COM errors, as ADO's do.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("OleDb")>

Namespace ADODB
    Public Class Connection
        Public Property ConnectionString As String = ""
        Public Property CommandTimeout As Integer = 30

        Friend Sqlite As SqliteConnection

        Public Sub Open(Optional ByVal ConnectionString As String = "")
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            If Sqlite IsNot Nothing Then Throw ErroreAdo(-2146824583, "Operazione non consentita se l'oggetto è aperto.")
            Dim Origine = Regex.Match(Me.ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            If Not Origine.Success Then Throw ErroreAdo(-2147467259, "Origine dati non indicata.")
            ' The program builds Windows paths (strAppPath ends with a backslash).
            Dim File = Origine.Groups(1).Value.Trim()
            If IO.Path.DirectorySeparatorChar = "/"c Then File = File.Replace("\"c, "/"c)
            Dim Nuova As New SqliteConnection("Data Source=" & File & ";Version=3")
            Try
                Nuova.Open()
            Catch ex As Exception
                Throw ErroreAdo(-2147467259, ex.Message)
            End Try
            Sqlite = Nuova
        End Sub

        Public Sub Execute(ByVal CommandText As String)
            Using Cmd = Comando(CommandText, Nothing)
                Try
                    Cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw ErroreAdo(-2147217900, ex.Message)
                End Try
            End Using
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(Sqlite Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Public Sub Close()
            If Sqlite Is Nothing Then Exit Sub
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Friend Function Comando(ByVal Sql As String, ByVal Parametri As List(Of Object)) As SqliteCommand
            If Sqlite Is Nothing Then Throw ErroreAdo(-2146824584, "Operazione non consentita se l'oggetto è chiuso.")
            Dim Cmd = Sqlite.CreateCommand()
            Cmd.CommandText = Traduci(Sql)
            Cmd.CommandTimeout = CommandTimeout
            If Parametri IsNot Nothing Then
                For Each Valore In Parametri
                    Cmd.Parameters.Add(New SqliteParameter With {.Value = PerSqlite(Valore)})
                Next
            End If
            Return Cmd
        End Function

        ''' <summary>
        ''' Access SQL to SQLite: DELETE * FROM, #MM/dd/yyyy# dates, SELECT TOP n. Brackets, COUNT (x),
        ''' ALTER TABLE ... ADD COLUMN x TEXT (n) NULL and ? parameters SQLite takes as they are.
        ''' </summary>
        Friend Shared Function Traduci(ByVal Sql As String) As String
            Dim S = Sql.Trim()
            S = Regex.Replace(S, "^DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            S = Regex.Replace(S, "#(\d{1,2})/(\d{1,2})/(\d{4})#",
                              Function(D) "'" & D.Groups(3).Value & "-" & D.Groups(1).Value.PadLeft(2, "0"c) & "-" & D.Groups(2).Value.PadLeft(2, "0"c) & "'")
            Dim Top = Regex.Match(S, "^SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            If Top.Success Then S = "SELECT " & S.Substring(Top.Length) & " LIMIT " & Top.Groups(1).Value
            Return S
        End Function

        ''' <summary>Values as SQLite keeps them: yes/no as 1/0, dates as ISO text.</summary>
        Friend Shared Function PerSqlite(ByVal Valore As Object) As Object
            If Valore Is Nothing OrElse TypeOf Valore Is DBNull Then Return DBNull.Value
            If TypeOf Valore Is Boolean Then Return If(CBool(Valore), 1L, 0L)
            If TypeOf Valore Is Decimal Then Return CDbl(Valore)
            If TypeOf Valore Is Date Then
                Dim D = CDate(Valore)
                Return D.ToString(If(D.TimeOfDay.Ticks = 0, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), Globalization.CultureInfo.InvariantCulture)
            End If
            Return Valore
        End Function

        ''' <summary>ADO reports its errors as COM errors: Err.Number is the HRESULT.</summary>
        Friend Shared Function ErroreAdo(ByVal Numero As Integer, ByVal Descrizione As String) As COMException
            Return New COMException(Descrizione, Numero)
        End Function
    End Class
End Namespace

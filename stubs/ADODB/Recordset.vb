' Stand-in for ADO's Recordset, Fields and Field (the COM data library) over SQLite. The rows of the
' query are read at Open (a keyset held in memory); with a lock other than read-only, a query on one
' table also reads each row's rowid, so Update writes the edited row back and AddNew inserts one.
' Values come back in the type the schema declares: yes/no as Boolean, INTEGER as Integer, DOUBLE as
' Double, CURRENCY as Decimal, DATE as Date, text as String, NULL as DBNull.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    Public Class Recordset
        Private Const ColonnaRowid As String = "ADO_rowid"

        Private Conn As Connection
        Private Aperto As Boolean
        Private Cursore As CursorTypeEnum
        Private Tabella As String
        Private Autonumerico As String
        Private Righe As New List(Of Object())
        Private Rowid As New List(Of Long)
        Private Posizione As Integer
        Private InModifica As Boolean
        Private Cambiati As New HashSet(Of Integer)
        Private mFields As New Fields()

        ''' <summary>
        ''' Options is ignored: a source in brackets is always taken as a table and anything else as
        ''' SQL, where ADO can be told which by Options. ActiveConnection here takes only a
        ''' Connection object, while ADO also accepts a connection string.
        ''' </summary>
        Public Sub Open(ByVal Source As Object, Optional ByVal ActiveConnection As Connection = Nothing,
                        Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly,
                        Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockReadOnly,
                        Optional ByVal Options As Integer = -1)
            If Aperto Then Throw Connection.ErroreAdo(-2146824583, "Operazione non consentita se l'oggetto è aperto.")
            Dim Sql As String
            Dim Parametri As List(Of Object) = Nothing
            If TypeOf Source Is Command Then
                Dim Cmd = DirectCast(Source, Command)
                Sql = Cmd.CommandText
                Conn = Cmd.ActiveConnection
                Parametri = Cmd.Parameters.Valori
            Else
                Sql = CStr(Source).Trim()
                Conn = ActiveConnection
            End If
            If Conn Is Nothing Then Throw Connection.ErroreAdo(-2146824584, "Connessione non aperta.")
            If Sql.StartsWith("[") AndAlso Sql.EndsWith("]") Then Sql = "SELECT * FROM " & Sql
            Sql = Connection.Traduci(Sql)

            Tabella = Nothing
            Autonumerico = Nothing
            If LockType <> LockTypeEnum.adLockReadOnly Then
                Dim Una = Regex.Match(Sql, "^SELECT\s.*?\bFROM\s+\[?(\w+)\]?", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If Una.Success AndAlso Not Regex.IsMatch(Sql, "\bJOIN\b", RegexOptions.IgnoreCase) Then
                    Tabella = Una.Groups(1).Value
                    Sql = Regex.Replace(Sql, "^SELECT\s+", "SELECT rowid AS " & ColonnaRowid & ", ", RegexOptions.IgnoreCase)
                End If
            End If

            Dim Colonne As New List(Of Field)
            Righe = New List(Of Object())
            Rowid = New List(Of Long)
            ' Every row is read at Open whatever the cursor type. A keyset cursor here therefore
            ' never sees rows that other connections change after Open, as an ADO keyset cursor
            ' does.
            Using Cmd = Conn.Comando(Sql, Parametri)
                Try
                    Using Lettore = Cmd.ExecuteReader()
                        Dim Primo = If(Tabella Is Nothing, 0, 1)
                        For i = Primo To Lettore.FieldCount - 1
                            Colonne.Add(New Field(Me, i - Primo, Lettore.GetName(i), Lettore.GetDataTypeName(i)))
                        Next
                        While Lettore.Read()
                            Dim Riga(Colonne.Count - 1) As Object
                            For i = 0 To Colonne.Count - 1
                                Riga(i) = Colonne(i).DaSqlite(Grezzo(Lettore, i + Primo))
                            Next
                            Righe.Add(Riga)
                            Rowid.Add(If(Primo = 1, CLng(Lettore.GetValue(0)), -1L))
                        End While
                    End Using
                Catch ex As SqliteException
                    Throw Connection.ErroreAdo(-2147217900, ex.Message)
                End Try
            End Using
            If Tabella IsNot Nothing Then Autonumerico = CampoAutonumerico()
            mFields = New Fields(Colonne)
            Cursore = CursorType
            Posizione = 0
            InModifica = False
            Cambiati.Clear()
            Aperto = True
        End Sub

        Private Shared Function Grezzo(ByVal Lettore As SqliteDataReader, ByVal i As Integer) As Object
            Try
                Return Lettore.GetValue(i)
            Catch ex As FormatException
                Return Lettore.GetString(i)
            End Try
        End Function

        ''' <summary>The Access AutoNumber: a table's only key column when it is an INTEGER (SQLite's rowid).</summary>
        Private Function CampoAutonumerico() As String
            Dim Chiavi As New List(Of String)
            Dim Tipo As String = ""
            Using Cmd = Conn.Comando("PRAGMA table_info([" & Tabella & "])", Nothing)
                Using Lettore = Cmd.ExecuteReader()
                    While Lettore.Read()
                        If Convert.ToInt64(Lettore("pk")) > 0 Then
                            Chiavi.Add(CStr(Lettore("name")))
                            Tipo = CStr(Lettore("type"))
                        End If
                    End While
                End Using
            End Using
            If Chiavi.Count = 1 AndAlso Tipo.ToUpperInvariant() = "INTEGER" Then Return Chiavi(0)
            Return Nothing
        End Function

        Public ReadOnly Property Fields As Fields
            Get
                Return mFields
            End Get
        End Property

        ''' <summary>rs("X") and rs!X: the field; assigning through it sets the field's value.</summary>
        Default Public Property Item(ByVal Index As Object) As Object
            Get
                Return mFields(Index)
            End Get
            Set(ByVal value As Object)
                mFields(Index).Value = value
            End Set
        End Property

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(Aperto, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Chiuso()
                Return Posizione >= Righe.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Chiuso()
                If Cursore = CursorTypeEnum.adOpenForwardOnly Then Return -1
                Return Righe.Count
            End Get
        End Property

        Public Sub MoveFirst()
            Chiuso()
            Salva()
            Posizione = 0
        End Sub

        Public Sub MoveLast()
            Chiuso()
            Salva()
            If Righe.Count = 0 Then Throw Connection.ErroreAdo(-2146825267, "BOF o EOF è True, oppure il record corrente è stato eliminato.")
            Posizione = Righe.Count - 1
        End Sub

        Public Sub MoveNext()
            Chiuso()
            Salva()
            If Posizione >= Righe.Count Then Throw Connection.ErroreAdo(-2146825267, "BOF o EOF è True, oppure il record corrente è stato eliminato.")
            Posizione += 1
        End Sub

        Public Sub AddNew()
            Chiuso()
            Aggiornabile()
            Salva()
            Dim Riga(mFields.Count - 1) As Object
            For i = 0 To Riga.Length - 1
                Riga(i) = DBNull.Value
                ' Jet's yes/no columns are never null: a new row starts with No.
                If mFields(i).Tipo Is GetType(Boolean) Then
                    Riga(i) = False
                    Cambiati.Add(i)
                End If
            Next
            Righe.Add(Riga)
            Rowid.Add(-1L)
            Posizione = Righe.Count - 1
            InModifica = True
            ' Jet hands out the AutoNumber at AddNew, so the code can read it before Update.
            If Autonumerico IsNot Nothing Then
                Using Cmd = Conn.Comando("SELECT MAX(N) FROM (SELECT MAX([" & Autonumerico & "]) AS N FROM [" & Tabella & "] UNION ALL SELECT seq FROM sqlite_sequence WHERE name='" & Tabella & "')", Nothing)
                    Dim Ultimo = Cmd.ExecuteScalar()
                    Dim Campo = mFields(Autonumerico)
                    Riga(Campo.Indice) = CInt(If(TypeOf Ultimo Is DBNull, 0L, Convert.ToInt64(Ultimo)) + 1)
                    Cambiati.Add(Campo.Indice)
                End Using
            End If
        End Sub

        Public Sub Update()
            Chiuso()
            Aggiornabile()
            Salva()
        End Sub

        ''' <summary>
        ''' An edit still pending is dropped without being written, where ADO's Close raises an
        ''' error and asks for Update or CancelUpdate first.
        ''' </summary>
        Public Sub Close()
            If Not Aperto Then Exit Sub
            Aperto = False
            InModifica = False
            Cambiati.Clear()
            Righe = New List(Of Object())
            Rowid = New List(Of Long)
        End Sub

        ''' <summary>Writes the edited or added row to its table (ADO does it also on a move or AddNew).</summary>
        Private Sub Salva()
            If Not InModifica Then Exit Sub
            Dim Riga = Righe(Posizione)
            Dim Nomi As New List(Of String)
            Dim Valori As New List(Of Object)
            For Each i In Cambiati
                Nomi.Add("[" & mFields(i).Name & "]")
                Valori.Add(Riga(i))
            Next
            Dim Sql As String
            Dim Nuova = Rowid(Posizione) < 0
            If Nuova Then
                Sql = "INSERT INTO [" & Tabella & "] (" & String.Join(", ", Nomi) & ") VALUES (" & String.Join(", ", Nomi.Select(Function(n) "?")) & ")"
                If Nomi.Count = 0 Then Sql = "INSERT INTO [" & Tabella & "] DEFAULT VALUES"
            Else
                Sql = "UPDATE [" & Tabella & "] SET " & String.Join(", ", Nomi.Select(Function(n) n & "=?")) & " WHERE rowid=?"
                Valori.Add(Rowid(Posizione))
            End If
            If Nomi.Count > 0 OrElse Nuova Then
                Using Cmd = Conn.Comando(Sql, Valori)
                    Try
                        Cmd.ExecuteNonQuery()
                    Catch ex As SqliteException
                        Throw Connection.ErroreAdo(-2147217900, ex.Message)
                    End Try
                End Using
            End If
            If Nuova Then
                Using Cmd = Conn.Comando("SELECT last_insert_rowid()", Nothing)
                    Rowid(Posizione) = Convert.ToInt64(Cmd.ExecuteScalar())
                End Using
                ' The row as stored, with the defaults of the columns not set.
                Using Cmd = Conn.Comando("SELECT * FROM [" & Tabella & "] WHERE rowid=?", New List(Of Object) From {Rowid(Posizione)})
                    Using Lettore = Cmd.ExecuteReader()
                        If Lettore.Read() Then
                            For i = 0 To Lettore.FieldCount - 1
                                Dim Campo = mFields.Trova(Lettore.GetName(i))
                                If Campo IsNot Nothing Then Riga(Campo.Indice) = Campo.DaSqlite(Grezzo(Lettore, i))
                            Next
                        End If
                    End Using
                End Using
            End If
            InModifica = False
            Cambiati.Clear()
        End Sub

        Private Sub Chiuso()
            If Not Aperto Then Throw Connection.ErroreAdo(-2146824584, "Operazione non consentita se l'oggetto è chiuso.")
        End Sub

        Private Sub Aggiornabile()
            If Tabella Is Nothing Then Throw Connection.ErroreAdo(-2146825037, "Il Recordset corrente non supporta l'aggiornamento.")
        End Sub

        Private Sub RigaCorrente()
            Chiuso()
            If Posizione >= Righe.Count Then Throw Connection.ErroreAdo(-2146825267, "BOF o EOF è True, oppure il record corrente è stato eliminato.")
        End Sub

        Friend Function Leggi(ByVal Indice As Integer) As Object
            RigaCorrente()
            Return Righe(Posizione)(Indice)
        End Function

        Friend Sub Scrivi(ByVal Campo As Field, ByVal Valore As Object)
            RigaCorrente()
            Aggiornabile()
            Righe(Posizione)(Campo.Indice) = Campo.PerTabella(Valore)
            Cambiati.Add(Campo.Indice)
            InModifica = True
        End Sub
    End Class

    ''' <summary>New ADODB.RecordsetClass is the same object as New ADODB.Recordset.</summary>
    Public Class RecordsetClass
        Inherits Recordset
    End Class

    Public Class Fields
        Implements IEnumerable

        Private ReadOnly Elenco As List(Of Field)

        Friend Sub New(Optional ByVal Colonne As List(Of Field) = Nothing)
            Elenco = If(Colonne, New List(Of Field))
        End Sub

        ''' <summary>
        ''' Count is Friend, so code outside this library cannot read rs.Fields.Count, which is
        ''' public in ADO.
        ''' </summary>
        Friend ReadOnly Property Count As Integer
            Get
                Return Elenco.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                If TypeOf Index Is String Then
                    Dim Campo = Trova(CStr(Index))
                    If Campo IsNot Nothing Then Return Campo
                ElseIf IsNumeric(Index) AndAlso CInt(Index) >= 0 AndAlso CInt(Index) < Elenco.Count Then
                    Return Elenco(CInt(Index))
                End If
                Throw Connection.ErroreAdo(-2146825023, "Impossibile trovare l'elemento nell'insieme corrispondente al nome o al numero ordinale richiesto.")
            End Get
        End Property

        Friend Function Trova(ByVal Nome As String) As Field
            Return Elenco.FirstOrDefault(Function(c) String.Equals(c.Name, Nome, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Elenco.GetEnumerator()
        End Function
    End Class

    Public Class Field
        Private ReadOnly Rs As Recordset
        Friend ReadOnly Indice As Integer
        Private ReadOnly mName As String
        Private ReadOnly mDefinedSize As Integer
        ''' <summary>The .NET type of the declared column type; Nothing for a computed column.</summary>
        Friend ReadOnly Tipo As Type

        Friend Sub New(ByVal Rs As Recordset, ByVal Indice As Integer, ByVal Nome As String, ByVal Dichiarato As String)
            Me.Rs = Rs
            Me.Indice = Indice
            mName = Nome
            Dim Parti = Regex.Match(If(Dichiarato, "").ToUpperInvariant(), "^\s*(\w*)\s*(?:\(\s*(\d+))?")
            Dim Dimensione = If(Parti.Groups(2).Success, CInt(Parti.Groups(2).Value), 0)
            Select Case Parti.Groups(1).Value
                Case "BOOLEAN", "BOOL", "BIT", "YESNO", "LOGICAL"
                    Tipo = GetType(Boolean) : mDefinedSize = 2
                Case "INTEGER", "INT", "LONG", "SMALLINT", "COUNTER", "AUTOINCREMENT"
                    Tipo = GetType(Integer) : mDefinedSize = 4
                Case "DOUBLE", "FLOAT", "REAL", "SINGLE"
                    Tipo = GetType(Double) : mDefinedSize = 8
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC"
                    Tipo = GetType(Decimal) : mDefinedSize = 8
                Case "DATE", "DATETIME", "TIME", "TIMESTAMP"
                    Tipo = GetType(Date) : mDefinedSize = 8
                Case "MEMO", "LONGTEXT", "NOTE"
                    Tipo = GetType(String) : mDefinedSize = 536870910
                Case "TEXT", "VARCHAR", "CHAR", "NVARCHAR", "NCHAR", "STRING"
                    Tipo = GetType(String) : mDefinedSize = If(Dimensione > 0, Dimensione, 255)
                Case Else
                    Tipo = Nothing
            End Select
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property DefinedSize As Integer
            Get
                Return mDefinedSize
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Rs.Leggi(Indice)
            End Get
            Set(ByVal value As Object)
                Rs.Scrivi(Me, value)
            End Set
        End Property

        ''' <summary>A value read from SQLite, in the column's type (a yes/no column is never null).</summary>
        Friend Function DaSqlite(ByVal Valore As Object) As Object
            If Valore Is Nothing OrElse TypeOf Valore Is DBNull Then Return If(Tipo Is GetType(Boolean), CObj(False), DBNull.Value)
            Try
                If Tipo Is Nothing Then
                    If TypeOf Valore Is Long AndAlso CLng(Valore) >= Integer.MinValue AndAlso CLng(Valore) <= Integer.MaxValue Then Return CInt(Valore)
                    Return Valore
                End If
                Return Conversione(Valore)
            Catch ex As Exception
                Return Valore
            End Try
        End Function

        ''' <summary>A value the code assigns, converted as ADO converts it for the column (text by the current culture).</summary>
        Friend Function PerTabella(ByVal Valore As Object) As Object
            If Valore Is Nothing OrElse TypeOf Valore Is DBNull Then Return If(Tipo Is GetType(Boolean), CObj(False), DBNull.Value)
            If Tipo Is Nothing Then Return Valore
            If TypeOf Valore Is String AndAlso Tipo IsNot GetType(String) AndAlso Trim(CStr(Valore)) = "" Then
                Return If(Tipo Is GetType(Boolean), CObj(False), DBNull.Value)
            End If
            Try
                Return Conversione(Valore)
            Catch ex As Exception
                Throw Connection.ErroreAdo(-2147217887, "Errori durante l'operazione OLE DB in più passaggi (" & mName & ": " & ex.Message & ").")
            End Try
        End Function

        Private Function Conversione(ByVal Valore As Object) As Object
            Select Case Tipo
                Case GetType(Boolean) : Return CBool(Valore)
                Case GetType(Integer) : Return CInt(Valore)
                Case GetType(Double) : Return CDbl(Valore)
                Case GetType(Decimal) : Return CDec(Valore)
                Case GetType(Date) : Return CDate(Valore)
                Case Else : Return CStr(Valore)
            End Select
        End Function
    End Class
End Namespace

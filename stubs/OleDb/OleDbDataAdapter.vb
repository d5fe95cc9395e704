' Stand-in for the OLE DB data adapter's Fill from an ADO recordset (Mono's System.Data.OleDb does
' not implement it): the recordset's rows, from the current one on, go into the named DataTable,
' made with the recordset's columns and their types when the DataSet does not hold it yet.
Namespace OleDb
    Public Class OleDbDataAdapter
        Public Function Fill(ByVal dataSet As DataSet, ByVal ADODBRecordSet As Object, ByVal srcTable As String) As Integer
            Dim Rs = DirectCast(ADODBRecordSet, ADODB.Recordset)
            Dim Tabella = If(dataSet.Tables.Contains(srcTable), dataSet.Tables(srcTable), dataSet.Tables.Add(srcTable))
            For Each Campo As ADODB.Field In Rs.Fields
                If Not Tabella.Columns.Contains(Campo.Name) Then Tabella.Columns.Add(Campo.Name, If(Campo.Tipo, GetType(Object)))
            Next
            Dim Righe = 0
            Do While Not Rs.EOF
                Dim Riga = Tabella.NewRow()
                For Each Campo As ADODB.Field In Rs.Fields
                    Riga(Campo.Name) = Campo.Value
                Next
                Tabella.Rows.Add(Riga)
                Riga.AcceptChanges()
                Righe += 1
                Rs.MoveNext()
            Loop
            ' As with an ADO recordset handed to the OLE DB adapter, the recordset is closed after the fill.
            Rs.Close()
            Return Righe
        End Function
    End Class
End Namespace

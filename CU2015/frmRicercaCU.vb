' Lets the user pick rows from the company's first submission and copy them into the open
' frmModello as replacement entries. On load, the form finds the company's header in
' AB_FRONTESPIZIO with TIPOINVIO '0' and fills grid rptcD with that header's D rows. Typing in
' txtFiltro rebuilds an OR filter that matches the text in any column. On OK, each checked row
' becomes a new row in frmModello.dsD table D, and its H, G1 and G2 child rows are copied one at a
' time. For each child row, the fields are first loaded into basModulo variables, and then
' CreaRecordH, CreaRecordG1 or CreaRecordG2 is called with the new progressive number.
#Region "Option, Import"

#End Region

#Region "Form"
''' <summary>
''' A picker form that only reads from basModulo.Base. All the data it writes goes to frmModello,
''' through dsD.Tables("D") and the CreaRecord methods, so frmModello and its D table must already
''' exist when OK is pressed.
''' </summary>
Public Class frmRicercaCU

#Region "Form Load"
    ''' <summary>
    ''' Loads the selectable rows. The wait cursor and the disabled form cover both queries, and
    ''' both are restored at the end whether or not a header was found. With no header row, the grid
    ''' is never bound and stays empty.
    ''' </summary>
    Private Sub frmRicercaCU_Load(ByVal sender As Object,
        ByVal e As System.EventArgs) Handles Me.Load
        Dim adoDAd As New OleDb.OleDbDataAdapter
        Dim dsDs As New DataSet
        Dim recAnd As New ADODB.Recordset
        Dim recD As New ADODB.Recordset
        Dim stbSql As String = ""
        Cursor.Current = Cursors.WaitCursor
        Me.Enabled = False
        ' Single quotes in the company code are doubled so the value stays inside the SQL literal,
        ' for example AB'C becomes AB''C. Only headers with TIPOINVIO '0' are considered, which
        ' sets them apart from the rows that cmdOk_Click writes with TIPOINVIO "1".
        recD.Open("SELECT * FROM [AB_FRONTESPIZIO] WHERE CodiceAz='" & Replace(basModulo.CodAnaAzienda, "'", "''") & "' AND TIPOINVIO='0'", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        If Not recD.EOF Then
            ' Only the ID of the first matching header is used, because the recordset is read at
            ' its first record and never moved. The ID is written into the SQL without quotes, as
            ' a number.
            stbSql = "SELECT * FROM D WHERE ID=" & recD.Fields("ID").Value & ""
            recAnd.Open(stbSql, basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            ' OleDbDataAdapter.Fill with an ADODB recordset copies its rows into a DataTable named
            ' "D" inside dsD. The grid binds to this copy, so the recordset can be closed straight
            ' after.
            adoDAd.Fill(dsDs, recAnd, "D")
            rptcD.SetDataBinding(dsDs, "D")
            ' A current row is set only when the table has rows, so an empty result leaves the
            ' grid with no current row.
            If rptcD.RowCount > 0 Then rptcD.Row = 0
            ' recAnd is closed only if it is still open. recD is closed after the If, on both
            ' paths.
            If recAnd.State <> ADODB.ObjectStateEnum.adStateClosed Then recAnd.Close()
        End If
        recD.Close()
        Cursor.Current = Cursors.Default
        Me.Enabled = True
    End Sub
#End Region

    ''' <summary>
    ''' Every change to the text, including each keystroke and clearing the box, rebuilds the whole
    ''' filter.
    ''' </summary>
    Private Sub txtFiltro_TextChanged(sender As Object, e As System.EventArgs) Handles txtFiltro.TextChanged
        Call AttivaFiltro()
    End Sub


    ''' <summary>
    ''' Builds one composite condition with a Contains test on every root-table column, joined by
    ''' OR, so a row stays visible when any column contains the text. For example, text "ROS" with
    ''' columns CF, COGNOME and NOME keeps a row whose COGNOME contains "ROS" even if CF and NOME do
    ''' not. The method is Public, so other code can reapply the filter without a text change.
    ''' </summary>
    Public Sub AttivaFiltro()
        'IMPOSTO L'INIZIO
        On Error GoTo Errore
        ' This first instance is replaced on every pass of the loop. Only the per-column
        ' conditions built in the loop reach filFiltro.
        Dim stbFiltro1 As New Janus.Windows.GridEX.GridEXFilterCondition
        ' A new composite is made on each call and assigned whole to the table, so conditions from
        ' earlier keystrokes never pile up.
        Dim filFiltro As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim intI As Short
        Dim enmCom As Janus.Windows.GridEX.ConditionOperator
        Dim blnFirst As Boolean
        ' Imposto il primo filtro
        blnFirst = True
        enmCom = Janus.Windows.GridEX.ConditionOperator.Contains
        ' Short is wide enough for the index, since column counts stay far below 32767.
        For intI = 0 To rptcD.RootTable.Columns.Count - 1
            stbFiltro1 = New Janus.Windows.GridEX.GridEXFilterCondition(rptcD.RootTable.Columns(intI), enmCom, txtFiltro.Text)
            ' The first condition is added without a logical operator because there is nothing
            ' before it to join. Every later one is joined with Or.
            If blnFirst = True Then
                filFiltro.AddCondition(stbFiltro1)
                blnFirst = False
            Else
                filFiltro.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, stbFiltro1)
            End If
        Next
        ' Assigning the composite replaces any filter already on the root table.
        rptcD.RootTable.FilterCondition = filFiltro
        Exit Sub

' The cursor is reset and the form re-enabled here, even though this method never changed them. If
' GestioneERRORE returns anything other than "N", execution resumes at the statement after the
' failing one, so the loop carries on with the remaining columns. If it returns "N", the method
' ends and the filter is left as it was.
Errore:
        Cursor.Current = Cursors.Default
        Me.Enabled = True
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - AttivaFiltro", False) <> "N" Then Resume Next

    End Sub

    ''' <summary>
    ''' Copies every checked grid row into frmModello. The grid's column order matters: Cells(0) is
    ''' the check flag, Cells(1) is the source ID and Cells(2) is the source PROGRESSIVO. The form
    ''' stays disabled for the whole copy and then closes itself.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim idxRpt As Integer
        Dim lngID As Long = 0
        Dim lngPR As Long = 0
        Dim rptRow As Janus.Windows.GridEX.GridEXRow
        Dim recD As ADODB.Recordset
        Dim recH As ADODB.Recordset
        Dim dtrRiga As DataRow
        Dim lngProgressivo As Long
        Dim recG1 As ADODB.Recordset
        Dim recG2 As ADODB.Recordset

        Cursor.Current = Cursors.WaitCursor
        Me.Enabled = False

        ' The loop goes through row positions by index. Setting Row moves the current row, and the
        ' next line depends on that row then being SelectedItems(0).
        For idxRpt = 0 To rptcD.RecordCount - 1
            rptcD.Row = idxRpt
            rptRow = rptcD.SelectedItems(0).GetRow()

            ' The empty Then branch skips positions where no row object comes back.
            If rptRow Is Nothing Then
            ElseIf rptRow.Cells(0).Value Then
                ' A null ID or progressive becomes 0. lngID and lngPR are assigned on both paths
                ' here, so a value left over from an earlier row is never reused.
                If IsDBNull(rptRow.Cells(1).Value) = False Then
                    lngID = rptRow.Cells(1).Value
                Else
                    lngID = 0
                End If

                If IsDBNull(rptRow.Cells(2).Value) = False Then
                    lngPR = rptRow.Cells(2).Value
                Else
                    lngPR = 0
                End If

                recD = New ADODB.Recordset
                'RECUPERO IL RECORD DA RIPORTARE
                recD.Open("SELECT * FROM D WHERE ID=" & lngID & " AND PROGRESSIVO=" & lngPR & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                If Not recD.EOF Then

                    ' The new progressive is the target grid's row count plus one, taken before
                    ' the new DataRow is added. For example, 3 rows already in frmModello gives 4.
                    ' The same number is passed to every CreaRecord call below, which ties the
                    ' child records to this new row.
                    lngProgressivo = frmModello.rptcD.RowCount + 1

                    dtrRiga = frmModello.dsD.Tables("D").NewRow
                    ' The row joins the table first, and its fields are then set inside
                    ' BeginEdit/EndEdit, so the changes are committed together at EndEdit.
                    frmModello.dsD.Tables("D").Rows.Add(dtrRiga)
                    dtrRiga.BeginEdit()

                    dtrRiga("PROGRESSIVO") = lngProgressivo

                    dtrRiga("CF") = recD.Fields("CF").Value
                    dtrRiga("COGNOME") = recD.Fields("COGNOME").Value
                    dtrRiga("NOME") = recD.Fields("NOME").Value
                    dtrRiga("SESSO") = recD.Fields("SESSO").Value
                    dtrRiga("DATANASCITA") = recD.Fields("DATANASCITA").Value
                    dtrRiga("COMUNENASCITA") = recD.Fields("COMUNENASCITA").Value
                    dtrRiga("PRNASCITA") = recD.Fields("PRNASCITA").Value
                    dtrRiga("CATECORIEPARTICOLARI") = recD.Fields("CATECORIEPARTICOLARI").Value
                    dtrRiga("EVENTIECCEZ") = recD.Fields("EVENTIECCEZ").Value
                    dtrRiga("CASIDIESCLUSIONE") = recD.Fields("CASIDIESCLUSIONE").Value

                    dtrRiga("COMUNE2014") = recD.Fields("COMUNE2014").Value
                    dtrRiga("PR2014") = recD.Fields("PR2014").Value
                    dtrRiga("CODICECOMUNE2014") = recD.Fields("CODICECOMUNE2014").Value
                    dtrRiga("COMUNE2015") = recD.Fields("COMUNE2015").Value
                    dtrRiga("PR2015") = recD.Fields("PR2015").Value
                    dtrRiga("CODICECOMUNE2015") = recD.Fields("CODICECOMUNE2015").Value

                    dtrRiga("RCF") = recD.Fields("RCF").Value
                    dtrRiga("ECF") = recD.Fields("ECF").Value
                    dtrRiga("ELOCALITA") = recD.Fields("ELOCALITA").Value
                    dtrRiga("EINDIRIZZO") = recD.Fields("EINDIRIZZO").Value
                    dtrRiga("ECODICESTATO") = recD.Fields("ECODICESTATO").Value  'Informazioni estere
                    dtrRiga("QUADROG") = recD.Fields("QUADROG").Value  'Informazioni aggiuntive
                    dtrRiga("QUADROH") = recD.Fields("QUADROH").Value  'Informazioni aggiuntive    
                    ' Every copied row is flagged True here, whatever the source value was.
                    dtrRiga("DatoAnomalo") = True
                    dtrRiga("ORDINEINTERNO") = recD.Fields("ORDINEINTERNO").Value  'Ordine inserimento precendete
                    dtrRiga("NMODULIG") = recD.Fields("NMODULIG").Value
                    dtrRiga("NMODULIH") = recD.Fields("NMODULIH").Value
                    ' Copied rows get TIPOINVIO "1", while the rows offered for selection were
                    ' loaded from a header with TIPOINVIO '0'.
                    dtrRiga("TIPOINVIO") = "1" 'Sostitutiva

                    ' Both protocol fields are carried over unchanged from the source row.
                    dtrRiga("PROTOCOLLO_SOST_ANN") = recD.Fields("PROTOCOLLO_SOST_ANN").Value
                    dtrRiga("PROTOCOLLO") = recD.Fields("PROTOCOLLO").Value

                    dtrRiga.EndEdit()


                    'QUI VENGONO RIPORTATI I DATI H
                    recH = New ADODB.Recordset
                    ' Copies every H row of the same source ID and PROGRESSIVO. The fields of each
                    ' row are stored in basModulo variables first, and CreaRecordH is then called
                    ' with only the new progressive and MODULO. The assignments must therefore
                    ' finish before the call for each row.
                    recH.Open("SELECT * FROM H WHERE ID=" & lngID & " AND PROGRESSIVO=" & lngPR & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    While Not recH.EOF
                        'CREO ANCHE TUTTI I RECORDSET DELL'H
                        basModulo.Dato(1) = recH.Fields("CF").Value
                        basModulo.AU001001 = recH.Fields("AU001001").Value
                        basModulo.AU001002 = recH.Fields("AU001002").Value
                        basModulo.AU001003 = recH.Fields("AU001003").Value
                        basModulo.AU001004 = recH.Fields("AU001004").Value
                        basModulo.AU001005 = recH.Fields("AU001005").Value
                        basModulo.AU001006 = recH.Fields("AU001006").Value
                        basModulo.AU001007 = recH.Fields("AU001007").Value
                        basModulo.AU001008 = recH.Fields("AU001008").Value
                        basModulo.AU001009 = recH.Fields("AU001009").Value
                        basModulo.AU001010 = recH.Fields("AU001010").Value
                        basModulo.AU001011 = recH.Fields("AU001011").Value
                        basModulo.AU001012 = recH.Fields("AU001012").Value
                        basModulo.AU001013 = recH.Fields("AU001013").Value
                        basModulo.AU001014 = recH.Fields("AU001014").Value
                        basModulo.AU001015 = recH.Fields("AU001015").Value
                        basModulo.AU001016 = recH.Fields("AU001016").Value
                        basModulo.AU001017 = recH.Fields("AU001017").Value
                        basModulo.AU001018 = recH.Fields("AU001018").Value
                        basModulo.AU001019 = recH.Fields("AU001019").Value
                        basModulo.AU001020 = recH.Fields("AU001020").Value
                        basModulo.AU001021 = recH.Fields("AU001021").Value
                        basModulo.AU001022 = recH.Fields("AU001022").Value
                        basModulo.AU001023 = recH.Fields("AU001023").Value

                        ' MODULO is passed through unchanged, so a person with several H modules
                        ' keeps the same module numbering in the copy.
                        Call frmModello.CreaRecordH(lngProgressivo, recH.Fields("MODULO").Value)
                        recH.MoveNext()
                    End While
                    ' The H recordset is closed before the G1 recordset is opened, so only one
                    ' child recordset is open at a time.
                    recH.Close()


                    'QUI VENGONO RIPORTATI I DATI G
                    recG1 = New ADODB.Recordset
                    ' Same pattern for G1. Only the DB001xxx fields assigned below are set from
                    ' each row. Numbers skipped in this list, such as DB001013 to DB001015, are
                    ' not touched in this loop, and the basModulo variables keep whatever they
                    ' held before.
                    recG1.Open("SELECT * FROM G1 WHERE ID=" & lngID & " AND PROGRESSIVO=" & lngPR & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    While Not recG1.EOF

                        basModulo.Dato(1) = recG1.Fields("CF").Value
                        basModulo.DB001001 = recG1.Fields("DB001001").Value
                        basModulo.DB001002 = recG1.Fields("DB001002").Value
                        basModulo.DB001003 = recG1.Fields("DB001003").Value
                        basModulo.DB001004 = recG1.Fields("DB001004").Value
                        basModulo.DB001005 = recG1.Fields("DB001005").Value
                        basModulo.DB001006 = recG1.Fields("DB001006").Value
                        basModulo.DB001007 = recG1.Fields("DB001007").Value
                        basModulo.DB001008 = recG1.Fields("DB001008").Value
                        basModulo.DB001009 = recG1.Fields("DB001009").Value
                        basModulo.DB001010 = recG1.Fields("DB001010").Value
                        basModulo.DB001011 = recG1.Fields("DB001011").Value
                        basModulo.DB001012 = recG1.Fields("DB001012").Value
                        basModulo.DB001016 = recG1.Fields("DB001016").Value
                        basModulo.DB001017 = recG1.Fields("DB001017").Value
                        basModulo.DB001019 = recG1.Fields("DB001019").Value
                        basModulo.DB001020 = recG1.Fields("DB001020").Value
                        basModulo.DB001021 = recG1.Fields("DB001021").Value
                        basModulo.DB001023 = recG1.Fields("DB001023").Value
                        basModulo.DB001024 = recG1.Fields("DB001024").Value


                        'DICHIARATI NEI MODULI PRECEDENTI
                        basModulo.DB001031 = recG1.Fields("DB001031").Value
                        basModulo.DB001032 = recG1.Fields("DB001032").Value
                        basModulo.DB001033 = recG1.Fields("DB001033").Value
                        basModulo.DB001034 = recG1.Fields("DB001034").Value
                        basModulo.DB001035 = recG1.Fields("DB001035").Value
                        basModulo.DB001036 = recG1.Fields("DB001036").Value
                        basModulo.DB001037 = recG1.Fields("DB001037").Value
                        basModulo.DB001038 = recG1.Fields("DB001038").Value


                        basModulo.DB001051 = recG1.Fields("DB001051").Value
                        basModulo.DB001052 = recG1.Fields("DB001052").Value
                        basModulo.DB001053 = recG1.Fields("DB001053").Value
                        basModulo.DB001054 = recG1.Fields("DB001054").Value
                        basModulo.DB001055 = recG1.Fields("DB001055").Value
                        basModulo.DB001056 = recG1.Fields("DB001056").Value
                        basModulo.DB001057 = recG1.Fields("DB001057").Value
                        basModulo.DB001058 = recG1.Fields("DB001058").Value

                        basModulo.DB001061 = recG1.Fields("DB001061").Value
                        basModulo.DB001062 = recG1.Fields("DB001062").Value
                        basModulo.DB001063 = recG1.Fields("DB001063").Value
                        basModulo.DB001064 = recG1.Fields("DB001064").Value
                        basModulo.DB001065 = recG1.Fields("DB001065").Value
                        basModulo.DB001066 = recG1.Fields("DB001066").Value
                        basModulo.DB001067 = recG1.Fields("DB001067").Value
                        basModulo.DB001068 = recG1.Fields("DB001068").Value

                        basModulo.DB001071 = recG1.Fields("DB001071").Value
                        basModulo.DB001072 = recG1.Fields("DB001072").Value
                        basModulo.DB001073 = recG1.Fields("DB001073").Value
                        basModulo.DB001074 = recG1.Fields("DB001074").Value
                        basModulo.DB001075 = recG1.Fields("DB001075").Value
                        basModulo.DB001076 = recG1.Fields("DB001076").Value
                        basModulo.DB001077 = recG1.Fields("DB001077").Value
                        basModulo.DB001078 = recG1.Fields("DB001078").Value
                        basModulo.DB001079 = recG1.Fields("DB001079").Value
                        basModulo.DB001080 = recG1.Fields("DB001080").Value
                        basModulo.DB001081 = recG1.Fields("DB001081").Value
                        basModulo.DB001082 = recG1.Fields("DB001082").Value

                        basModulo.DB001101 = recG1.Fields("DB001101").Value
                        basModulo.DB001102 = recG1.Fields("DB001102").Value
                        basModulo.DB001103 = recG1.Fields("DB001103").Value
                        basModulo.DB001104 = recG1.Fields("DB001104").Value
                        basModulo.DB001105 = recG1.Fields("DB001105").Value
                        basModulo.DB001106 = recG1.Fields("DB001106").Value
                        basModulo.DB001107 = recG1.Fields("DB001107").Value
                        basModulo.DB001108 = recG1.Fields("DB001108").Value
                        basModulo.DB001109 = recG1.Fields("DB001109").Value
                        basModulo.DB001110 = recG1.Fields("DB001110").Value
                        basModulo.DB001111 = recG1.Fields("DB001111").Value
                        basModulo.DB001112 = recG1.Fields("DB001112").Value
                        basModulo.DB001113 = recG1.Fields("DB001113").Value
                        basModulo.DB001114 = recG1.Fields("DB001114").Value
                        basModulo.DB001115 = recG1.Fields("DB001115").Value
                        basModulo.DB001116 = recG1.Fields("DB001116").Value
                        basModulo.DB001117 = recG1.Fields("DB001117").Value
                        basModulo.DB001118 = recG1.Fields("DB001118").Value
                        basModulo.DB001119 = recG1.Fields("DB001119").Value
                        basModulo.DB001120 = recG1.Fields("DB001120").Value
                        basModulo.DB001121 = recG1.Fields("DB001121").Value

                        basModulo.DB001141 = recG1.Fields("DB001141").Value
                        basModulo.DB001142 = recG1.Fields("DB001142").Value
                        basModulo.DB001143 = recG1.Fields("DB001143").Value
                        basModulo.DB001144 = recG1.Fields("DB001144").Value
                        basModulo.DB001145 = recG1.Fields("DB001145").Value
                        basModulo.DB001146 = recG1.Fields("DB001146").Value
                        basModulo.DB001147 = recG1.Fields("DB001147").Value
                        basModulo.DB001148 = recG1.Fields("DB001148").Value
                        basModulo.DB001149 = recG1.Fields("DB001149").Value
                        basModulo.DB001150 = recG1.Fields("DB001150").Value
                        basModulo.DB001151 = recG1.Fields("DB001151").Value
                        basModulo.DB001152 = recG1.Fields("DB001152").Value
                        basModulo.DB001153 = recG1.Fields("DB001153").Value

                        basModulo.DB001161 = recG1.Fields("DB001161").Value
                        basModulo.DB001162 = recG1.Fields("DB001162").Value
                        basModulo.DB001163 = recG1.Fields("DB001163").Value
                        basModulo.DB001164 = recG1.Fields("DB001164").Value
                        basModulo.DB001166 = recG1.Fields("DB001166").Value

                        basModulo.DB001171 = recG1.Fields("DB001171").Value
                        basModulo.DB001172 = recG1.Fields("DB001172").Value
                        basModulo.DB001173 = recG1.Fields("DB001173").Value
                        basModulo.DB001174 = recG1.Fields("DB001174").Value
                        basModulo.DB001175 = recG1.Fields("DB001175").Value

                        basModulo.DB001184 = recG1.Fields("DB001184").Value

                        basModulo.DB001186 = recG1.Fields("DB001186").Value

                        basModulo.DB001191 = recG1.Fields("DB001191").Value
                        basModulo.DB001192 = recG1.Fields("DB001192").Value

                        ' This is called once per G1 row, after all of that row's fields are in
                        ' basModulo, with the new progressive and the row's own MODULO.
                        Call frmModello.CreaRecordG1(lngProgressivo, recG1.Fields("MODULO").Value)
                        recG1.MoveNext()
                    End While
                    ' G1 is closed before G2 is opened.
                    recG1.Close()



                    'QUI VENGONO RIPORTATI I DATI G
                    recG2 = New ADODB.Recordset
                    ' Same pattern for G2. The fields are the DB0012xx to DB0014xx groups, the
                    ' DB801 to DB810 groups, the DC001 section and Annotazioni, all staged in
                    ' basModulo before CreaRecordG2.
                    recG2.Open("SELECT * FROM G2 WHERE ID=" & lngID & " AND PROGRESSIVO=" & lngPR & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    While Not recG2.EOF

                        basModulo.Dato(1) = recG2.Fields("CF").Value
                        basModulo.DB001201 = recG2.Fields("DB001201").Value
                        basModulo.DB001202 = recG2.Fields("DB001202").Value
                        basModulo.DB001203 = recG2.Fields("DB001203").Value
                        basModulo.DB001204 = recG2.Fields("DB001204").Value
                        basModulo.DB001205 = recG2.Fields("DB001205").Value

                        basModulo.DB001221 = recG2.Fields("DB001221").Value
                        basModulo.DB001222 = recG2.Fields("DB001222").Value
                        basModulo.DB001223 = recG2.Fields("DB001223").Value

                        basModulo.DB001241 = recG2.Fields("DB001241").Value
                        basModulo.DB001242 = recG2.Fields("DB001242").Value
                        basModulo.DB001243 = recG2.Fields("DB001243").Value
                        basModulo.DB001244 = recG2.Fields("DB001244").Value
                        basModulo.DB001245 = recG2.Fields("DB001245").Value
                        basModulo.DB001246 = recG2.Fields("DB001246").Value

                        basModulo.DB001261 = recG2.Fields("DB001261").Value
                        basModulo.DB001262 = recG2.Fields("DB001262").Value
                        basModulo.DB001263 = recG2.Fields("DB001263").Value
                        basModulo.DB001264 = recG2.Fields("DB001264").Value

                        basModulo.DB001301 = recG2.Fields("DB001301").Value
                        basModulo.DB001302 = recG2.Fields("DB001302").Value
                        basModulo.DB001303 = recG2.Fields("DB001303").Value
                        basModulo.DB001304 = recG2.Fields("DB001304").Value
                        basModulo.DB001305 = recG2.Fields("DB001305").Value

                        basModulo.DB001308 = recG2.Fields("DB001308").Value
                        basModulo.DB001309 = recG2.Fields("DB001309").Value
                        basModulo.DB001310 = recG2.Fields("DB001310").Value
                        basModulo.DB001311 = recG2.Fields("DB001311").Value
                        basModulo.DB001312 = recG2.Fields("DB001312").Value
                        basModulo.DB001313 = recG2.Fields("DB001313").Value
                        basModulo.DB001314 = recG2.Fields("DB001314").Value
                        basModulo.DB001315 = recG2.Fields("DB001315").Value
                        basModulo.DB001316 = recG2.Fields("DB001316").Value
                        basModulo.DB001317 = recG2.Fields("DB001317").Value

                        basModulo.DB001323 = recG2.Fields("DB001323").Value
                        basModulo.DB001324 = recG2.Fields("DB001324").Value

                        basModulo.DB001326 = recG2.Fields("DB001326").Value
                        basModulo.DB001327 = recG2.Fields("DB001327").Value
                        basModulo.DB001328 = recG2.Fields("DB001328").Value
                        basModulo.DB001329 = recG2.Fields("DB001329").Value

                        basModulo.DB001330 = recG2.Fields("DB001330").Value
                        basModulo.DB001331 = recG2.Fields("DB001331").Value

                        basModulo.DB001401 = recG2.Fields("DB001401").Value
                        basModulo.DB001402 = recG2.Fields("DB001402").Value
                        basModulo.DB001403 = recG2.Fields("DB001403").Value
                        basModulo.DB001404 = recG2.Fields("DB001404").Value
                        basModulo.DB001405 = recG2.Fields("DB001405").Value
                        basModulo.DB001406 = recG2.Fields("DB001406").Value
                        basModulo.DB001407 = recG2.Fields("DB001407").Value
                        basModulo.DB001408 = recG2.Fields("DB001408").Value
                        basModulo.DB001409 = recG2.Fields("DB001409").Value
                        basModulo.DB001410 = recG2.Fields("DB001410").Value
                        basModulo.DB001411 = recG2.Fields("DB001411").Value
                        basModulo.DB001412 = recG2.Fields("DB001412").Value
                        basModulo.DB001413 = recG2.Fields("DB001413").Value

                        ' Groups DB802 to DB809 each copy the same suffixes: 001, 004, 005, 006,
                        ' A07, B07 and 008. DB801 copies only 001, 004 and 005, and DB810 copies
                        ' only 001.
                        basModulo.DB801001 = recG2.Fields("DB801001").Value
                        basModulo.DB801004 = recG2.Fields("DB801004").Value
                        basModulo.DB801005 = recG2.Fields("DB801005").Value

                        basModulo.DB802001 = recG2.Fields("DB802001").Value
                        basModulo.DB802004 = recG2.Fields("DB802004").Value
                        basModulo.DB802005 = recG2.Fields("DB802005").Value
                        basModulo.DB802006 = recG2.Fields("DB802006").Value
                        basModulo.DB802A07 = recG2.Fields("DB802A07").Value
                        basModulo.DB802B07 = recG2.Fields("DB802B07").Value
                        basModulo.DB802008 = recG2.Fields("DB802008").Value

                        basModulo.DB803001 = recG2.Fields("DB803001").Value
                        basModulo.DB803004 = recG2.Fields("DB803004").Value
                        basModulo.DB803005 = recG2.Fields("DB803005").Value
                        basModulo.DB803006 = recG2.Fields("DB803006").Value
                        basModulo.DB803A07 = recG2.Fields("DB803A07").Value
                        basModulo.DB803B07 = recG2.Fields("DB803B07").Value
                        basModulo.DB803008 = recG2.Fields("DB803008").Value

                        basModulo.DB804001 = recG2.Fields("DB804001").Value
                        basModulo.DB804004 = recG2.Fields("DB804004").Value
                        basModulo.DB804005 = recG2.Fields("DB804005").Value
                        basModulo.DB804006 = recG2.Fields("DB804006").Value
                        basModulo.DB804A07 = recG2.Fields("DB804A07").Value
                        basModulo.DB804B07 = recG2.Fields("DB804B07").Value
                        basModulo.DB804008 = recG2.Fields("DB804008").Value


                        basModulo.DB805001 = recG2.Fields("DB805001").Value
                        basModulo.DB805004 = recG2.Fields("DB805004").Value
                        basModulo.DB805005 = recG2.Fields("DB805005").Value
                        basModulo.DB805006 = recG2.Fields("DB805006").Value
                        basModulo.DB805A07 = recG2.Fields("DB805A07").Value
                        basModulo.DB805B07 = recG2.Fields("DB805B07").Value
                        basModulo.DB805008 = recG2.Fields("DB805008").Value

                        basModulo.DB806001 = recG2.Fields("DB806001").Value
                        basModulo.DB806004 = recG2.Fields("DB806004").Value
                        basModulo.DB806005 = recG2.Fields("DB806005").Value
                        basModulo.DB806006 = recG2.Fields("DB806006").Value
                        basModulo.DB806A07 = recG2.Fields("DB806A07").Value
                        basModulo.DB806B07 = recG2.Fields("DB806B07").Value
                        basModulo.DB806008 = recG2.Fields("DB806008").Value

                        basModulo.DB807001 = recG2.Fields("DB807001").Value
                        basModulo.DB807004 = recG2.Fields("DB807004").Value
                        basModulo.DB807005 = recG2.Fields("DB807005").Value
                        basModulo.DB807006 = recG2.Fields("DB807006").Value
                        basModulo.DB807A07 = recG2.Fields("DB807A07").Value
                        basModulo.DB807B07 = recG2.Fields("DB807B07").Value
                        basModulo.DB807008 = recG2.Fields("DB807008").Value


                        basModulo.DB808001 = recG2.Fields("DB808001").Value
                        basModulo.DB808004 = recG2.Fields("DB808004").Value
                        basModulo.DB808005 = recG2.Fields("DB808005").Value
                        basModulo.DB808006 = recG2.Fields("DB808006").Value
                        basModulo.DB808A07 = recG2.Fields("DB808A07").Value
                        basModulo.DB808B07 = recG2.Fields("DB808B07").Value
                        basModulo.DB808008 = recG2.Fields("DB808008").Value

                        basModulo.DB809001 = recG2.Fields("DB809001").Value
                        basModulo.DB809004 = recG2.Fields("DB809004").Value
                        basModulo.DB809005 = recG2.Fields("DB809005").Value
                        basModulo.DB809006 = recG2.Fields("DB809006").Value
                        basModulo.DB809A07 = recG2.Fields("DB809A07").Value
                        basModulo.DB809B07 = recG2.Fields("DB809B07").Value
                        basModulo.DB809008 = recG2.Fields("DB809008").Value

                        basModulo.DB810001 = recG2.Fields("DB810001").Value

                        'SEZ. 8 DEL 2011
                        basModulo.DC001001 = recG2.Fields("DC001001").Value
                        basModulo.DC001002 = recG2.Fields("DC001002").Value
                        basModulo.DC001003 = recG2.Fields("DC001003").Value
                        basModulo.DC001004 = recG2.Fields("DC001004").Value
                        basModulo.DC001005 = recG2.Fields("DC001005").Value
                        basModulo.DC001006 = recG2.Fields("DC001006").Value
                        basModulo.DC001007 = recG2.Fields("DC001007").Value
                        basModulo.DC001008 = recG2.Fields("DC001008").Value
                        basModulo.DC001009 = recG2.Fields("DC001009").Value
                        basModulo.DC001010 = recG2.Fields("DC001010").Value
                        basModulo.DC001011 = recG2.Fields("DC001011").Value
                        basModulo.DC001012 = recG2.Fields("DC001012").Value
                        basModulo.DC001013 = recG2.Fields("DC001013").Value
                        basModulo.DC001014 = recG2.Fields("DC001014").Value
                        basModulo.DC001015 = recG2.Fields("DC001015").Value
                        basModulo.DC001016 = recG2.Fields("DC001016").Value
                        basModulo.DC001017 = recG2.Fields("DC001017").Value
                        basModulo.DC001018 = recG2.Fields("DC001018").Value
                        basModulo.DC001A19 = recG2.Fields("DC001A19").Value
                        basModulo.DC001B19 = recG2.Fields("DC001B19").Value
                        basModulo.DC001020 = recG2.Fields("DC001020").Value
                        basModulo.DC001021 = recG2.Fields("DC001021").Value
                        basModulo.DC001022 = recG2.Fields("DC001022").Value
                        basModulo.DC001023 = recG2.Fields("DC001023").Value
                        basModulo.DC001024 = recG2.Fields("DC001024").Value
                        basModulo.DC001025 = recG2.Fields("DC001025").Value
                        basModulo.DC001026 = recG2.Fields("DC001026").Value
                        basModulo.DC001027 = recG2.Fields("DC001027").Value
                        basModulo.DC001028 = recG2.Fields("DC001028").Value
                        basModulo.DC001029 = recG2.Fields("DC001029").Value
                        basModulo.DC001030 = recG2.Fields("DC001030").Value
                        basModulo.DC001031 = recG2.Fields("DC001031").Value
                        basModulo.DC001032 = recG2.Fields("DC001032").Value
                        basModulo.DC001033 = recG2.Fields("DC001033").Value
                        basModulo.DC001034 = recG2.Fields("DC001034").Value
                        basModulo.DC001035 = recG2.Fields("DC001035").Value
                        basModulo.DC001036 = recG2.Fields("DC001036").Value
                        basModulo.DC001037 = recG2.Fields("DC001037").Value
                        basModulo.DC001038 = recG2.Fields("DC001038").Value
                        basModulo.DC001039 = recG2.Fields("DC001039").Value
                        basModulo.DC001040 = recG2.Fields("DC001040").Value

                        ' Annotazioni is copied last, just before the G2 record is created.
                        basModulo.Annotazioni = recG2.Fields("Annotazioni").Value


                        ' This is called once per G2 row, in the same way as the H and G1 calls,
                        ' with the new progressive and the row's MODULO.
                        Call frmModello.CreaRecordG2(lngProgressivo, recG2.Fields("MODULO").Value)
                        recG2.MoveNext()
                    End While
                    recG2.Close()

                End If

                ' recD is closed for every checked row, whether or not the source row was found.
                recD.Close()

            End If


        Next idxRpt

        ' This runs only after every grid position has been visited. The form is re-enabled before
        ' it closes and is disposed, so it cannot be shown again.
        Cursor.Current = Cursors.Default
        Me.Enabled = True
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Closes and disposes the form without writing anything to frmModello.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
#End Region

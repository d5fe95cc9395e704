' Stand-in for the grid of the outside control suite (Janus.Windows.GridEX): written from the
' program's callers only (frmModello, frmRicercaCU, frmInvioTelematico, frmImportAziendaAbaco,
' basModulo). The grid is a DataGridView; the columns come from DesignTimeLayout.LayoutString,
' whose format is this stand-in's own: one column a line, "Key|Caption|DataMember|Check"
' (empty DataMember = unbound column, Check "True" = check-box column).
Imports System.Data
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX

    ''' <summary>Layout of the grid as the designer hands it over.</summary>
    Public Class GridEXLayout
        Public Property LayoutString As String
    End Class

    ''' <summary>One column of the layout.</summary>
    Public Class GridEXColumn
        Friend Key As String
        Friend Caption As String
        Friend DataMember As String
        Friend Check As Boolean
        Friend Indice As Integer
    End Class

    Public Class GridEXColumnCollection
        Friend Elenco As New List(Of GridEXColumn)

        Public ReadOnly Property Count As Integer
            Get
                Return Elenco.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As GridEXColumn
            Get
                Return Elenco(index)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A condition on a column (Contains, case-insensitive, on the cell text) or a group of
    ''' conditions joined with OR (the only operator the program uses).
    ''' </summary>
    Public Class GridEXFilterCondition
        Private mColonna As GridEXColumn
        Private mTesto As String
        Private ReadOnly mCondizioni As New List(Of GridEXFilterCondition)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The conditionOperator argument is ignored in this stub, so every column condition does
        ''' the same text match; in Janus the operator chooses the comparison the condition makes.
        ''' </summary>
        Public Sub New(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value As Object)
            mColonna = column
            mTesto = Convert.ToString(value)
        End Sub

        Public Sub AddCondition(ByVal condition As GridEXFilterCondition)
            mCondizioni.Add(condition)
        End Sub

        ''' <summary>
        ''' The logicalOperator argument is ignored here, and a group always holds when any one of
        ''' its conditions holds; in Janus an And group holds only when all of its conditions do.
        ''' </summary>
        Public Sub AddCondition(ByVal logicalOperator As LogicalOperator, ByVal condition As GridEXFilterCondition)
            mCondizioni.Add(condition)
        End Sub

        ''' <summary>Vero se la riga della griglia soddisfa la condizione.</summary>
        Friend Function Soddisfa(ByVal riga As GridEXRow) As Boolean
            If mColonna IsNot Nothing Then
                Return riga.Cells(mColonna.Indice).Text.IndexOf(mTesto, StringComparison.CurrentCultureIgnoreCase) >= 0
            End If
            If mCondizioni.Count = 0 Then Return True
            For Each c As GridEXFilterCondition In mCondizioni
                If c.Soddisfa(riga) Then Return True
            Next
            Return False
        End Function
    End Class

    Public Class GridEXTable
        Private ReadOnly mGriglia As GridEX
        Private mFiltro As GridEXFilterCondition
        Private ReadOnly mColonne As New GridEXColumnCollection

        Friend Sub New(ByVal griglia As GridEX)
            mGriglia = griglia
        End Sub

        Public ReadOnly Property Columns As GridEXColumnCollection
            Get
                Return mColonne
            End Get
        End Property

        ''' <summary>Nothing mostra tutte le righe.</summary>
        Public Property FilterCondition As GridEXFilterCondition
            Get
                Return mFiltro
            End Get
            Set(ByVal value As GridEXFilterCondition)
                mFiltro = value
                mGriglia.Allinea()
            End Set
        End Property
    End Class

    Public Class GridEXCell
        Private ReadOnly mRiga As GridEXRow
        Private ReadOnly mIndice As Integer

        Friend Sub New(ByVal riga As GridEXRow, ByVal indice As Integer)
            mRiga = riga
            mIndice = indice
        End Sub

        ''' <summary>
        ''' A bound column reads and writes the DataRow (DBNull as the DataRow holds it); an
        ''' unbound column keeps its value in the grid's row.
        ''' </summary>
        Public Property Value As Object
            Get
                Dim membro As String = mRiga.Griglia.RootTable.Columns(mIndice).DataMember
                If mRiga.RigaDati IsNot Nothing AndAlso membro <> "" Then Return mRiga.RigaDati(membro)
                Return mRiga.RigaGriglia.Cells(mIndice).Value
            End Get
            Set(ByVal value As Object)
                Dim membro As String = mRiga.Griglia.RootTable.Columns(mIndice).DataMember
                If mRiga.RigaDati IsNot Nothing AndAlso membro <> "" Then
                    If value Is Nothing Then value = DBNull.Value
                    mRiga.RigaDati(membro) = value
                    mRiga.Griglia.MostraValori(mRiga.RigaGriglia)
                Else
                    mRiga.RigaGriglia.Cells(mIndice).Value = value
                End If
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Convert.ToString(Value)
            End Get
        End Property
    End Class

    Public Class GridEXCellCollection
        Private ReadOnly mRiga As GridEXRow

        Friend Sub New(ByVal riga As GridEXRow)
            mRiga = riga
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As GridEXCell
            Get
                If index < 0 OrElse index >= mRiga.Griglia.RootTable.Columns.Count Then Throw New ArgumentOutOfRangeException("index")
                Return New GridEXCell(mRiga, index)
            End Get
        End Property
    End Class

    ''' <summary>A row of the grid: its DataGridViewRow and, when bound, its DataRow.</summary>
    Public Class GridEXRow
        Friend ReadOnly Griglia As GridEX
        Friend ReadOnly RigaGriglia As DataGridViewRow
        Private mStatoCheck As RowCheckState

        Friend Sub New(ByVal griglia As GridEX, ByVal riga As DataGridViewRow)
            Me.Griglia = griglia
            RigaGriglia = riga
        End Sub

        Friend ReadOnly Property RigaDati As DataRow
            Get
                Return TryCast(RigaGriglia.Tag, DataRow)
            End Get
        End Property

        Public ReadOnly Property Cells As GridEXCellCollection
            Get
                Return New GridEXCellCollection(Me)
            End Get
        End Property

        ''' <summary>Unchecked clears the row's check-box columns.</summary>
        Public Property CheckState As RowCheckState
            Get
                Return mStatoCheck
            End Get
            Set(ByVal value As RowCheckState)
                mStatoCheck = value
                For Each c As GridEXColumn In Griglia.RootTable.Columns.Elenco
                    If c.Check Then Cells(c.Indice).Value = (value <> RowCheckState.Unchecked)
                Next
            End Set
        End Property

        Public Sub BeginEdit()
            If RigaDati IsNot Nothing Then RigaDati.BeginEdit()
        End Sub

        Public Sub EndEdit()
            If RigaDati IsNot Nothing Then RigaDati.EndEdit()
        End Sub

        ''' <summary>Bound: the DataRow is marked Deleted (the grid drops it); unbound: the row goes.</summary>
        Public Sub Delete()
            If RigaDati IsNot Nothing Then
                RigaDati.Delete()
                Griglia.Allinea()
            ElseIf RigaGriglia.DataGridView IsNot Nothing Then
                Griglia.Rows.Remove(RigaGriglia)
            End If
        End Sub
    End Class

    Public Class GridEXSelectedItem
        Private ReadOnly mRiga As GridEXRow

        Friend Sub New(ByVal riga As GridEXRow)
            mRiga = riga
        End Sub

        Public Function GetRow() As GridEXRow
            Return mRiga
        End Function
    End Class

    ''' <summary>The current row as the selected item (GetRow gives Nothing when there is none).</summary>
    Public Class GridEXSelectedItemCollection
        Private ReadOnly mGriglia As GridEX

        Friend Sub New(ByVal griglia As GridEX)
            mGriglia = griglia
        End Sub

        ''' <summary>
        ''' The index is ignored in this stub: every index gives the current row. In Janus the
        ''' collection holds the selected rows, and the index picks one of them.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridEXSelectedItem
            Get
                Dim i As Integer = mGriglia.Row
                If i < 0 OrElse i >= mGriglia.Rows.Count Then Return New GridEXSelectedItem(Nothing)
                Return New GridEXSelectedItem(New GridEXRow(mGriglia, mGriglia.Rows(i)))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' In this stub the event arguments carry no data. In Janus they give the row the action
    ''' concerns through their Row property.
    ''' </summary>
    Public Class RowActionEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' In this stub the grid derives from DataGridView, so that class's own members are reachable
    ''' through it as well. Janus GridEX is a control of its own and does not derive from
    ''' DataGridView.
    ''' </summary>
    Public Class GridEX
        Inherits DataGridView

        Private mLayout As GridEXLayout
        Private ReadOnly mTabella As GridEXTable
        Private mVista As DataView
        Private mAllowEdit As InheritableBoolean = InheritableBoolean.True
        Private mAggiornando As Boolean
        ' Riga della griglia di ogni DataRow mostrata.
        Private ReadOnly mMappa As New Dictionary(Of DataRow, DataGridViewRow)
        ' Righe della griglia che il filtro nasconde.
        Private ReadOnly mNascoste As New Dictionary(Of DataRow, DataGridViewRow)

        Public Event RowDoubleClick As EventHandler(Of RowActionEventArgs)

        Public Sub New()
            mTabella = New GridEXTable(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
        End Sub

        ''' <summary>
        ''' In this stub these properties are only stored and change nothing. In Janus they set the
        ''' grid's look and behaviour, such as column dragging, deleting, alternating colours, the
        ''' filter row, the group-by box and the record navigator.
        ''' </summary>
        Public Property AllowColumnDrag As Boolean
        Public Property AllowDelete As InheritableBoolean
        Public Property AlternatingColors As Boolean
        Public Property BoundMode As BoundMode
        Public Property BuiltInTextsData As String
        Public Property CenterSingleCard As Boolean
        Public Property ColumnAutoResize As Boolean
        Public Property DynamicFiltering As Boolean
        Public Property EnterKeyBehavior As EnterKeyBehavior
        Public Property FilterRowButtonStyle As FilterRowButtonStyle
        Public Property FilterRowUpdateMode As FilterRowUpdateMode
        Public Property GroupByBoxVisible As Boolean
        Public Property RecordNavigator As Boolean
        Public Property SettingsKey As String
        Public Property UseCompatibleTextRendering As Boolean
        Public Property VisualStyle As VisualStyle

        ''' <summary>False leaves only the check-box columns editable.</summary>
        Public Property AllowEdit As InheritableBoolean
            Get
                Return mAllowEdit
            End Get
            Set(ByVal value As InheritableBoolean)
                mAllowEdit = value
                For Each c As GridEXColumn In mTabella.Columns.Elenco
                    Columns(c.Indice).ReadOnly = Not (c.Check OrElse value <> InheritableBoolean.False)
                Next
            End Set
        End Property

        Public ReadOnly Property RootTable As GridEXTable
            Get
                Return mTabella
            End Get
        End Property

        ''' <summary>Builds the columns from LayoutString (one "Key|Caption|DataMember|Check" a line).</summary>
        Public Property DesignTimeLayout As GridEXLayout
            Get
                Return mLayout
            End Get
            Set(ByVal value As GridEXLayout)
                mLayout = value
                Rows.Clear()
                Columns.Clear()
                mTabella.Columns.Elenco.Clear()
                If value Is Nothing OrElse value.LayoutString Is Nothing Then Return
                For Each linea As String In value.LayoutString.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    If linea.Trim() = "" Then Continue For
                    Dim parti() As String = (linea & "|||").Split("|"c)
                    Dim c As New GridEXColumn With {.Key = parti(0).Trim(), .Caption = parti(1).Trim(), .DataMember = parti(2).Trim(),
                        .Check = String.Equals(parti(3).Trim(), "True", StringComparison.OrdinalIgnoreCase), .Indice = mTabella.Columns.Count}
                    Dim dc As DataGridViewColumn
                    If c.Check Then dc = New DataGridViewCheckBoxColumn() Else dc = New DataGridViewTextBoxColumn()
                    dc.Name = c.Key
                    dc.HeaderText = c.Caption
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dc.ReadOnly = Not (c.Check OrElse mAllowEdit <> InheritableBoolean.False)
                    Columns.Add(dc)
                    mTabella.Columns.Elenco.Add(c)
                Next
            End Set
        End Property

        ''' <summary>Shows the table's current rows (deleted ones left out), following its changes.</summary>
        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            If mVista IsNot Nothing Then RemoveHandler mVista.ListChanged, AddressOf VistaCambiata
            Rows.Clear()
            mMappa.Clear()
            mNascoste.Clear()
            mVista = New DataView(CType(dataSource, DataSet).Tables(dataMember), "", "", DataViewRowState.CurrentRows)
            AddHandler mVista.ListChanged, AddressOf VistaCambiata
            Allinea()
        End Sub

        Public Sub Refetch()
            Allinea()
            For Each r As DataGridViewRow In Rows
                MostraValori(r)
            Next
        End Sub

        ''' <summary>Unbound use: a new empty row at the end.</summary>
        Public Function AddItem() As GridEXRow
            Dim r As DataGridViewRow = Rows(Rows.Add())
            For Each c As GridEXColumn In mTabella.Columns.Elenco
                If c.Check Then r.Cells(c.Indice).Value = False
            Next
            Return New GridEXRow(Me, r)
        End Function

        Public Sub ClearItems()
            Rows.Clear()
            mMappa.Clear()
        End Sub

        Public Function GetDataRows() As GridEXRow()
            Dim righe(Rows.Count - 1) As GridEXRow
            For i As Integer = 0 To Rows.Count - 1
                righe(i) = New GridEXRow(Me, Rows(i))
            Next
            Return righe
        End Function

        ''' <summary>Index of the current row (-1 when none); setting it makes that row current.</summary>
        Public Property Row As Integer
            Get
                If CurrentCell Is Nothing Then Return -1
                Return CurrentCell.RowIndex
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Rows.Count Then Return
                For Each dc As DataGridViewColumn In Columns
                    If dc.Visible Then
                        CurrentCell = Rows(value).Cells(dc.Index)
                        Exit For
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public ReadOnly Property SelectedItems As GridEXSelectedItemCollection
            Get
                Return New GridEXSelectedItemCollection(Me)
            End Get
        End Property

        Private Sub VistaCambiata(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
            Dim r As DataGridViewRow = Nothing
            Dim trovata As Boolean = e.ListChangedType = System.ComponentModel.ListChangedType.ItemChanged _
                AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < mVista.Count AndAlso mMappa.TryGetValue(mVista(e.NewIndex).Row, r)
            If trovata Then MostraValori(r)
            ' A row added to an unfiltered view goes straight to its place.
            If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso mTabella.FilterCondition Is Nothing _
                AndAlso Rows.Count = mVista.Count - 1 AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < mVista.Count _
                AndAlso Not mMappa.ContainsKey(mVista(e.NewIndex).Row) Then
                Inserisci(e.NewIndex, mVista(e.NewIndex).Row)
            ElseIf Not trovata OrElse mTabella.FilterCondition IsNot Nothing Then
                Allinea()
            End If
        End Sub

        ''' <summary>
        ''' Brings the grid's rows in line with the bound view and the filter: rows that go are
        ''' removed, new ones inserted in the view's order; rows that stay keep their grid row (its
        ''' style and unbound values).
        ''' </summary>
        Friend Sub Allinea()
            If mVista Is Nothing Then Return
            Dim nuove As New List(Of DataRow)
            For Each v As DataRowView In mVista
                nuove.Add(v.Row)
            Next
            Dim tenute As New HashSet(Of DataRow)
            For Each d As DataRow In nuove
                Dim r As DataGridViewRow = Nothing
                If mTabella.FilterCondition Is Nothing OrElse Not (mMappa.TryGetValue(d, r) OrElse mNascoste.TryGetValue(d, r)) _
                    OrElse mTabella.FilterCondition.Soddisfa(New GridEXRow(Me, r)) Then tenute.Add(d)
            Next
            For i As Integer = Rows.Count - 1 To 0 Step -1
                Dim d As DataRow = TryCast(Rows(i).Tag, DataRow)
                If d Is Nothing OrElse Not tenute.Contains(d) Then
                    If d IsNot Nothing Then
                        mMappa.Remove(d)
                        If d.RowState <> DataRowState.Deleted AndAlso d.RowState <> DataRowState.Detached Then mNascoste(d) = Rows(i)
                    End If
                    Rows.RemoveAt(i)
                End If
            Next
            Dim j As Integer = 0
            For Each d As DataRow In nuove
                If Not tenute.Contains(d) Then Continue For
                Dim r As DataGridViewRow = Nothing
                If mMappa.TryGetValue(d, r) Then
                    If r.Index <> j Then
                        Rows.Remove(r)
                        Rows.Insert(j, r)
                    End If
                Else
                    r = Inserisci(j, d)
                    ' A row new to the grid meets the filter only now that its values are known.
                    If mTabella.FilterCondition IsNot Nothing AndAlso Not mTabella.FilterCondition.Soddisfa(New GridEXRow(Me, r)) Then
                        mMappa.Remove(d)
                        mNascoste(d) = r
                        Rows.RemoveAt(j)
                        Continue For
                    End If
                End If
                j += 1
            Next
        End Sub

        ''' <summary>A grid row for the DataRow at position j (a new one has its check boxes cleared).</summary>
        Private Function Inserisci(ByVal j As Integer, ByVal d As DataRow) As DataGridViewRow
            Dim r As DataGridViewRow = Nothing
            If mNascoste.TryGetValue(d, r) Then
                ' Back from behind the filter: the same grid row, with its style and unbound values.
                mNascoste.Remove(d)
                Rows.Insert(j, r)
            Else
                Rows.Insert(j, 1)
                r = Rows(j)
                r.Tag = d
                For Each c As GridEXColumn In mTabella.Columns.Elenco
                    If c.Check AndAlso c.DataMember = "" Then r.Cells(c.Indice).Value = False
                Next
            End If
            mMappa(d) = r
            MostraValori(r)
            Return r
        End Function

        ''' <summary>Copies the DataRow's values into the bound cells of the grid's row.</summary>
        Friend Sub MostraValori(ByVal r As DataGridViewRow)
            Dim d As DataRow = TryCast(r.Tag, DataRow)
            If d Is Nothing OrElse d.RowState = DataRowState.Deleted OrElse d.RowState = DataRowState.Detached Then Return
            mAggiornando = True
            Try
                For Each c As GridEXColumn In mTabella.Columns.Elenco
                    If c.DataMember = "" Then Continue For
                    Dim v As Object = d(c.DataMember)
                    Dim prima As Object = r.Cells(c.Indice).Value
                    If Not Object.Equals(prima, v) AndAlso Not (prima Is Nothing AndAlso v Is DBNull.Value) Then r.Cells(c.Indice).Value = v
                Next
            Finally
                mAggiornando = False
            End Try
        End Sub

        ' A ticked check box is committed at once, so its value is there when the code reads it.
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ' What the user changes in a bound column goes to the DataRow.
        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If mAggiornando OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.ColumnIndex >= mTabella.Columns.Count Then Return
            Dim d As DataRow = TryCast(Rows(e.RowIndex).Tag, DataRow)
            Dim membro As String = mTabella.Columns(e.ColumnIndex).DataMember
            If d Is Nothing OrElse membro = "" Then Return
            Dim v As Object = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If v Is Nothing Then v = DBNull.Value
            If Not Object.Equals(d(membro), v) Then d(membro) = v
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 Then RaiseEvent RowDoubleClick(Me, New RowActionEventArgs())
        End Sub
    End Class

End Namespace

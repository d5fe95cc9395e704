' Keeps the in-memory G2, H and G1 tables in step with the form, working on rows keyed by a
' PROGRESSIVO and MODULO pair. One routine copies the form's current field values, CF from Dato(1)
' and Annotazioni into the matching G2 row, or hands the pair to CreaRecordG2 when no such row
' exists. Three routines mark every matching row of H, G1 or G2 as deleted, and the H and G1 ones
' also lower counters shown in lblNH and lblNG. Each routine builds a temporary BindingSource over
' the dataset table, filters it by the pair, works through the filtered view and then disposes
' that view. Errors go to GestioneERRORE, and its answer decides whether execution resumes after
' the failing statement or the End statement stops the application.
Imports ADODB
Imports System.ComponentModel
Imports Microsoft.VisualBasic.ApplicationServices
Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first row of the filtered view is updated, so if several G2 rows share the same
    ''' pair, the others keep their old values.
    ''' </summary>
    Private Sub ModificaRecordG2(ByVal mrg2Progressivo As Long, ByVal mrg2Modulo As Long)
        On Error GoTo errItem

        Dim elencino As New BindingSource
        elencino.DataSource = dsG2
        elencino.DataMember = "G2"
        ' The filter is built by string concatenation of the two Longs, so Progressivo 5 and
        ' Modulo 2 give "PROGRESSIVO =5 AND MODULO=2".
        elencino.Filter = "PROGRESSIVO =" & mrg2Progressivo & " AND MODULO=" & mrg2Modulo & ""
        Dim record As DataRowView
        ' A count of zero means the pair has no G2 row yet, so the else branch creates one instead
        ' of editing.
        If elencino.Count <> 0 Then
            record = elencino.Item(0)

            ' Between BeginEdit and EndEdit the assignments stay as proposed values and are
            ' written into the row together at EndEdit.
            record.BeginEdit()

            ' CF is the one column not copied from a same-named member; it comes from index 1 of
            ' Dato.
            record("CF") = Dato(1)

            ' Each column below takes the form member of the same name, so a column added to G2
            ' needs both a member and a line here. A mistyped column name raises an error that, on
            ' Resume Next, skips only that one assignment.
            record("DB001001") = DB001001
            record("DB001201") = DB001201
            record("DB001202") = DB001202
            record("DB001203") = DB001203
            record("DB001204") = DB001204
            record("DB001205") = DB001205
            record("DB001221") = DB001221
            record("DB001222") = DB001222
            record("DB001223") = DB001223
            record("DB001241") = DB001241
            record("DB001242") = DB001242
            record("DB001243") = DB001243
            record("DB001244") = DB001244
            record("DB001245") = DB001245
            record("DB001246") = DB001246
            record("DB001261") = DB001261
            record("DB001262") = DB001262
            record("DB001263") = DB001263
            record("DB001264") = DB001264
            record("DB001301") = DB001301
            record("DB001302") = DB001302
            record("DB001303") = DB001303
            record("DB001304") = DB001304
            record("DB001305") = DB001305
            record("DB001308") = DB001308
            record("DB001309") = DB001309
            record("DB001310") = DB001310
            record("DB001311") = DB001311
            record("DB001312") = DB001312
            record("DB001313") = DB001313
            record("DB001314") = DB001314
            record("DB001315") = DB001315
            record("DB001316") = DB001316
            record("DB001317") = DB001317
            record("DB001323") = DB001323
            record("DB001324") = DB001324
            record("DB001326") = DB001326
            record("DB001327") = DB001327
            record("DB001328") = DB001328
            record("DB001329") = DB001329
            record("DB001330") = DB001330
            record("DB001331") = DB001331
            record("DB001401") = DB001401
            record("DB001402") = DB001402
            record("DB001403") = DB001403
            record("DB001404") = DB001404
            record("DB001405") = DB001405
            record("DB001406") = DB001406
            record("DB001407") = DB001407
            record("DB001408") = DB001408
            record("DB001409") = DB001409
            record("DB001410") = DB001410
            record("DB001411") = DB001411
            record("DB001412") = DB001412
            record("DB001413") = DB001413
            record("DB801001") = DB801001
            record("DB801004") = DB801004
            record("DB801005") = DB801005
            record("DB802001") = DB802001
            record("DB802004") = DB802004
            record("DB802005") = DB802005
            record("DB802006") = DB802006
            record("DB802A07") = DB802A07
            record("DB802B07") = DB802B07
            record("DB802008") = DB802008
            record("DB803001") = DB803001
            record("DB803004") = DB803004
            record("DB803005") = DB803005
            record("DB803006") = DB803006
            record("DB803A07") = DB803A07
            record("DB803B07") = DB803B07
            record("DB803008") = DB803008
            record("DB804001") = DB804001
            record("DB804004") = DB804004
            record("DB804005") = DB804005
            record("DB804006") = DB804006
            record("DB804A07") = DB804A07
            record("DB804B07") = DB804B07
            record("DB804008") = DB804008
            record("DB805001") = DB805001
            record("DB805004") = DB805004
            record("DB805005") = DB805005
            record("DB805006") = DB805006
            record("DB805A07") = DB805A07
            record("DB805B07") = DB805B07
            record("DB805008") = DB805008
            record("DB806001") = DB806001
            record("DB806004") = DB806004
            record("DB806005") = DB806005
            record("DB806006") = DB806006
            record("DB806A07") = DB806A07
            record("DB806B07") = DB806B07
            record("DB806008") = DB806008
            record("DB807001") = DB807001
            record("DB807004") = DB807004
            record("DB807005") = DB807005
            record("DB807006") = DB807006
            record("DB807A07") = DB807A07
            record("DB807B07") = DB807B07
            record("DB807008") = DB807008
            record("DB808001") = DB808001
            record("DB808004") = DB808004
            record("DB808005") = DB808005
            record("DB808006") = DB808006
            record("DB808A07") = DB808A07
            record("DB808B07") = DB808B07
            record("DB808008") = DB808008
            record("DB809001") = DB809001
            record("DB809004") = DB809004
            record("DB809005") = DB809005
            record("DB809006") = DB809006
            record("DB809A07") = DB809A07
            record("DB809B07") = DB809B07
            record("DB809008") = DB809008
            record("DB810001") = DB810001
            record("DC001001") = DC001001
            record("DC001002") = DC001002
            record("DC001003") = DC001003
            record("DC001004") = DC001004
            record("DC001005") = DC001005
            record("DC001006") = DC001006
            record("DC001007") = DC001007
            record("DC001008") = DC001008
            record("DC001009") = DC001009
            record("DC001010") = DC001010
            record("DC001011") = DC001011
            record("DC001012") = DC001012
            record("DC001013") = DC001013
            record("DC001014") = DC001014
            record("DC001015") = DC001015
            record("DC001016") = DC001016
            record("DC001017") = DC001017
            record("DC001018") = DC001018
            record("DC001A19") = DC001A19
            record("DC001B19") = DC001B19
            record("DC001020") = DC001020
            record("DC001021") = DC001021
            record("DC001022") = DC001022
            record("DC001023") = DC001023
            record("DC001024") = DC001024
            record("DC001025") = DC001025
            record("DC001026") = DC001026
            record("DC001027") = DC001027
            record("DC001028") = DC001028
            record("DC001029") = DC001029
            record("DC001030") = DC001030
            record("DC001031") = DC001031
            record("DC001032") = DC001032
            record("DC001033") = DC001033
            record("DC001034") = DC001034
            record("DC001035") = DC001035
            record("DC001036") = DC001036
            record("DC001037") = DC001037
            record("DC001038") = DC001038
            record("DC001039") = DC001039
            record("DC001040") = DC001040

            ' Annotazioni is written last, after all the DB and DC columns.
            record("Annotazioni") = Annotazioni

            ' EndEdit commits the proposed values into the underlying DataRow of dsG2; nothing is
            ' saved to a database here.
            record.EndEdit()
        Else
            ' The same pair is passed on, so the new record carries the keys that this routine
            ' filtered on.
            CreaRecordG2(mrg2Progressivo, mrg2Modulo)
        End If
        ' The filtered view keeps an index on the table until it is disposed.
        CType(elencino.List, DataView).Dispose()
        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub
errItem:
        ' The handler gets the error number, the description and a label made of the form caption
        ' plus the routine name. Any answer other than "N" resumes at the statement after the
        ' failure; "N" falls through to End, which terminates the whole application.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - ModificaRecordG2") <> "N" Then Resume Next
        End
    End Sub

    ''' <summary>
    ''' Every H row matching the pair and not already deleted is deleted, and lblNH goes down by one
    ''' for each of them.
    ''' </summary>
    Public Sub EliminaRecordH(ByVal erhProgressivo As Long, ByVal erhModulo As Long)
        On Error GoTo errItem
        Dim elencino As New BindingSource
        elencino.DataSource = dsH
        elencino.DataMember = "H"
        elencino.Filter = "PROGRESSIVO =" & erhProgressivo & " AND MODULO=" & erhModulo & ""
        Dim record As DataRowView
        Dim i As Integer
        ' The loop runs backwards because a deleted row leaves the filtered view and the later
        ' rows shift down. With three matches, a forward loop would delete index 0 and then read
        ' index 1, which by then holds the former third row, so the second row would be skipped.
        ' With no matches the loop runs from -1 to 0 and its body never runs.
        For i = elencino.Count - 1 To 0 Step -1
            record = elencino.Item(i)
            ' Rows already marked deleted are skipped so the counter is not lowered twice for the
            ' same row.
            If Not record.Row.RowState = DataRowState.Deleted Then
                record.BeginEdit()
                ' On a row added since the last AcceptChanges, Delete removes it from the table
                ' outright; on any other row it only marks the row as Deleted.
                record.Delete()
                record.EndEdit()
                ' The label text is read back as an integer, so "4" becomes 3 after one deletion.
                ' Text that is not numeric raises an error that goes to the handler.
                lblNH.Text = CInt(lblNH.Text) - 1
            End If
        Next
        CType(elencino.List, DataView).Dispose()
        Exit Sub
errItem:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - EliminaRecordH") <> "N" Then Resume Next
        End
    End Sub
    ''' <summary>
    ''' Works the same way as the H deletion, but on dsG1, and each deleted row lowers the lblNG
    ''' counter.
    ''' </summary>
    Public Sub EliminaRecordG1(ByVal erg1Progressivo As Long, ByVal erg1Modulo As Long)
        On Error GoTo errItem
        Dim elencino As New BindingSource
        elencino.DataSource = dsG1
        elencino.DataMember = "G1"
        elencino.Filter = "PROGRESSIVO =" & erg1Progressivo & " AND MODULO=" & erg1Modulo & ""
        Dim record As DataRowView
        Dim i As Integer
        For i = elencino.Count - 1 To 0 Step -1
            record = elencino.Item(i)
            If Not record.Row.RowState = DataRowState.Deleted Then
                record.BeginEdit()
                record.Delete()
                record.EndEdit()
                ' lblNG must hold numeric text for CInt to succeed; otherwise the error handler
                ' decides how execution goes on.
                lblNG.Text = CInt(lblNG.Text) - 1
            End If
        Next
        CType(elencino.List, DataView).Dispose()
        Exit Sub
errItem:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - EliminaRecordG1") <> "N" Then Resume Next
        End
    End Sub
    ''' <summary>
    ''' Follows the same backwards delete loop as the G1 and H routines, but no counter label is
    ''' changed for G2 rows.
    ''' </summary>
    Public Sub EliminaRecordG2(ByVal erg2Progressivo As Long, ByVal erg2Modulo As Long)
        On Error GoTo errItem
        Dim elencino As New BindingSource
        elencino.DataSource = dsG2
        elencino.DataMember = "G2"
        elencino.Filter = "PROGRESSIVO =" & erg2Progressivo & " AND MODULO=" & erg2Modulo & ""
        Dim record As DataRowView
        Dim i As Integer
        For i = elencino.Count - 1 To 0 Step -1
            record = elencino.Item(i)
            If Not record.Row.RowState = DataRowState.Deleted Then
                record.BeginEdit()
                record.Delete()
                record.EndEdit()
            End If
        Next
        CType(elencino.List, DataView).Dispose()
        Exit Sub
errItem:
        ' As in the other routines, any answer from GestioneERRORE other than "N" resumes
        ' execution, and "N" ends the application.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - EliminaRecordG2") <> "N" Then Resume Next
        End
    End Sub

End Class

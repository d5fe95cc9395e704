' Copies values held in form-level variables into rows of in-memory DataSet tables, keyed by a
' PROGRESSIVO and MODULO pair. CreaRecordG2 appends a new row to table G2 of dsG2, stamped with
' the given keys, the ID label text, CodAnaAzienda and Dato(1), then every DB and DC field plus
' Annotazioni. ModificaRecordH finds the H row in dsH that matches the pair and overwrites its CF
' and AU fields, and calls CreaRecordH with the same pair when no row matches. Both methods read
' shared form state, so those variables must hold the current values before either is called. Both
' send failures to GestioneERRORE.
Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call appends one row and never checks for an existing row with the same PROGRESSIVO and
    ''' MODULO, so calling it twice for one pair gives two G2 rows.
    ''' </summary>
    Public Sub CreaRecordG2(ByVal crg2Progressivo As Int64, ByVal crg2Modulo As Int64)

        On Error GoTo Errore

        Dim drG2 As DataRow
        ' NewRow only builds a row that matches the G2 schema. It does not become part of the
        ' table until Rows.Add runs on the next line.
        drG2 = dsG2.Tables("G2").NewRow
        ' The row is attached while still empty and is filled afterwards. This means the columns
        ' are not set when Add runs, and from this point the row already counts as an added row of
        ' G2.
        dsG2.Tables("G2").Rows.Add(drG2)

        ' Because the row is already in the table, BeginEdit keeps the assignments below as
        ' proposed values. Column change events and constraint checks are deferred until EndEdit
        ' commits them together.
        drG2.BeginEdit()
        ' ID comes from the label text rather than a parameter, so the label must show the current
        ' record before the call. The text is converted to the column's type on assignment.
        drG2("ID") = lblID.Text
        drG2("PROGRESSIVO") = crg2Progressivo
        drG2("CodiceAz") = CodAnaAzienda
        ' CF comes from Dato(1), the same source that ModificaRecordH uses for the H row.
        drG2("CF") = Dato(1)
        drG2("MODULO") = crg2Modulo
        drG2("DB001201") = DB001201
        drG2("DB001202") = DB001202
        drG2("DB001203") = DB001203
        drG2("DB001204") = DB001204
        drG2("DB001205") = DB001205
        drG2("DB001221") = DB001221
        drG2("DB001222") = DB001222
        drG2("DB001223") = DB001223
        drG2("DB001241") = DB001241
        drG2("DB001242") = DB001242
        drG2("DB001243") = DB001243
        drG2("DB001244") = DB001244
        drG2("DB001245") = DB001245
        drG2("DB001246") = DB001246
        drG2("DB001261") = DB001261
        drG2("DB001262") = DB001262
        drG2("DB001263") = DB001263
        drG2("DB001264") = DB001264
        drG2("DB001301") = DB001301
        drG2("DB001302") = DB001302
        drG2("DB001303") = DB001303
        drG2("DB001304") = DB001304
        drG2("DB001305") = DB001305
        drG2("DB001308") = DB001308
        drG2("DB001309") = DB001309
        drG2("DB001310") = DB001310
        drG2("DB001311") = DB001311
        drG2("DB001312") = DB001312
        drG2("DB001313") = DB001313
        drG2("DB001314") = DB001314
        drG2("DB001315") = DB001315
        drG2("DB001316") = DB001316
        drG2("DB001317") = DB001317
        drG2("DB001323") = DB001323
        drG2("DB001324") = DB001324
        drG2("DB001326") = DB001326
        drG2("DB001327") = DB001327
        drG2("DB001328") = DB001328
        drG2("DB001329") = DB001329
        drG2("DB001330") = DB001330
        drG2("DB001331") = DB001331
        drG2("DB001401") = DB001401
        drG2("DB001402") = DB001402
        drG2("DB001403") = DB001403
        drG2("DB001404") = DB001404
        drG2("DB001405") = DB001405
        drG2("DB001406") = DB001406
        drG2("DB001407") = DB001407
        drG2("DB001408") = DB001408
        drG2("DB001409") = DB001409
        drG2("DB001410") = DB001410
        drG2("DB001411") = DB001411
        drG2("DB001412") = DB001412
        drG2("DB001413") = DB001413
        drG2("DB801001") = DB801001
        drG2("DB801004") = DB801004
        drG2("DB801005") = DB801005
        drG2("DB802001") = DB802001
        drG2("DB802004") = DB802004
        drG2("DB802005") = DB802005
        drG2("DB802006") = DB802006
        drG2("DB802A07") = DB802A07
        drG2("DB802B07") = DB802B07
        drG2("DB802008") = DB802008
        drG2("DB803001") = DB803001
        drG2("DB803004") = DB803004
        drG2("DB803005") = DB803005
        drG2("DB803006") = DB803006
        drG2("DB803A07") = DB803A07
        drG2("DB803B07") = DB803B07
        drG2("DB803008") = DB803008
        drG2("DB804001") = DB804001
        drG2("DB804004") = DB804004
        drG2("DB804005") = DB804005
        drG2("DB804006") = DB804006
        drG2("DB804A07") = DB804A07
        drG2("DB804B07") = DB804B07
        drG2("DB804008") = DB804008
        drG2("DB805001") = DB805001
        drG2("DB805004") = DB805004
        drG2("DB805005") = DB805005
        drG2("DB805006") = DB805006
        drG2("DB805A07") = DB805A07
        drG2("DB805B07") = DB805B07
        drG2("DB805008") = DB805008
        drG2("DB806001") = DB806001
        drG2("DB806004") = DB806004
        drG2("DB806005") = DB806005
        drG2("DB806006") = DB806006
        drG2("DB806A07") = DB806A07
        drG2("DB806B07") = DB806B07
        drG2("DB806008") = DB806008
        drG2("DB807001") = DB807001
        drG2("DB807004") = DB807004
        drG2("DB807005") = DB807005
        drG2("DB807006") = DB807006
        drG2("DB807A07") = DB807A07
        drG2("DB807B07") = DB807B07
        drG2("DB807008") = DB807008
        drG2("DB808001") = DB808001
        drG2("DB808004") = DB808004
        drG2("DB808005") = DB808005
        drG2("DB808006") = DB808006
        drG2("DB808A07") = DB808A07
        drG2("DB808B07") = DB808B07
        drG2("DB808008") = DB808008
        drG2("DB809001") = DB809001
        drG2("DB809004") = DB809004
        drG2("DB809005") = DB809005
        drG2("DB809006") = DB809006
        drG2("DB809A07") = DB809A07
        drG2("DB809B07") = DB809B07
        drG2("DB809008") = DB809008
        drG2("DB810001") = DB810001
        drG2("DC001001") = DC001001
        drG2("DC001002") = DC001002
        drG2("DC001003") = DC001003
        drG2("DC001004") = DC001004
        drG2("DC001005") = DC001005
        drG2("DC001006") = DC001006
        drG2("DC001007") = DC001007
        drG2("DC001008") = DC001008
        drG2("DC001009") = DC001009
        drG2("DC001010") = DC001010
        drG2("DC001011") = DC001011
        drG2("DC001012") = DC001012
        drG2("DC001013") = DC001013
        drG2("DC001014") = DC001014
        drG2("DC001015") = DC001015
        drG2("DC001016") = DC001016
        drG2("DC001017") = DC001017
        drG2("DC001018") = DC001018
        drG2("DC001A19") = DC001A19
        drG2("DC001B19") = DC001B19
        drG2("DC001020") = DC001020
        drG2("DC001021") = DC001021
        drG2("DC001022") = DC001022
        drG2("DC001023") = DC001023
        drG2("DC001024") = DC001024
        drG2("DC001025") = DC001025
        drG2("DC001026") = DC001026
        drG2("DC001027") = DC001027
        drG2("DC001028") = DC001028
        drG2("DC001029") = DC001029
        drG2("DC001030") = DC001030
        drG2("DC001031") = DC001031
        drG2("DC001032") = DC001032
        drG2("DC001033") = DC001033
        drG2("DC001034") = DC001034
        drG2("DC001035") = DC001035
        drG2("DC001036") = DC001036
        drG2("DC001037") = DC001037
        drG2("DC001038") = DC001038
        drG2("DC001039") = DC001039
        drG2("DC001040") = DC001040
        drG2("Annotazioni") = Annotazioni
        ' EndEdit commits the proposed values. A constraint failure would surface here and go to
        ' the handler below.
        drG2.EndEdit()

        Exit Sub

Errore:
        ' When GestioneERRORE returns "N", Resume Next continues with the statement after the one
        ' that failed. This skips only the failing column, so the row can stay in G2 with that
        ' column unset. Any other answer reaches End, which stops the whole application.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - CreaRecordG2", False) = "N" Then Resume Next
        End

    End Sub

    ''' <summary>
    ''' Updates at most one H row. If no row matches, building the row is left to CreaRecordH with
    ''' the same keys.
    ''' </summary>
    Private Sub ModificaRecordH(ByVal mrhProgressivo As Int64, ByVal mrhModulo As Int64)

        On Error GoTo Errore

        ' The BindingSource is local and is used only to filter table H of dsH.
        Dim bsH As New BindingSource
        Dim drv As DataRowView

        bsH.DataSource = dsH
        bsH.DataMember = "H"
        ' The filter builds a row filter expression from the numbers. For example, progressivo 5
        ' and modulo 2 give "PROGRESSIVO =5 AND MODULO=2", which selects rows where both columns
        ' equal those values.
        bsH.Filter = "PROGRESSIVO =" & mrhProgressivo & " AND MODULO=" & mrhModulo & ""

        ' A count of zero means no H row exists for this pair, and the else branch takes over.
        If bsH.Count <> 0 Then
            ' Only the first match is edited, so if duplicate rows exist for the pair, the others
            ' keep their old values.
            drv = bsH.Item(0)
            ' Editing through the DataRowView applies the assignments to the underlying H row when
            ' EndEdit runs. ID and the key columns are left as they were.
            drv.BeginEdit()
            drv("CF") = Dato(1)
            drv("AU001001") = AU001001
            drv("AU001002") = AU001002
            drv("AU001003") = AU001003
            drv("AU001004") = AU001004
            drv("AU001005") = AU001005
            drv("AU001006") = AU001006
            drv("AU001007") = AU001007
            drv("AU001008") = AU001008
            drv("AU001009") = AU001009
            drv("AU001010") = AU001010
            drv("AU001011") = AU001011
            drv("AU001012") = AU001012
            drv("AU001013") = AU001013
            drv("AU001014") = AU001014
            drv("AU001015") = AU001015
            drv("AU001016") = AU001016
            drv("AU001017") = AU001017
            drv("AU001018") = AU001018
            drv("AU001019") = AU001019
            drv("AU001020") = AU001020
            drv("AU001021") = AU001021
            drv("AU001022") = AU001022
            drv("AU001023") = AU001023
            drv.EndEdit()

        Else
            ' The keys are passed on unchanged, and no AU field is written in this branch.
            CreaRecordH(mrhProgressivo, mrhModulo)
        End If

        ' The filtered view keeps an index on the table until it is disposed.
        CType(bsH.List, DataView).Dispose()

        Exit Sub
Errore:
        ' The handling matches CreaRecordG2: "N" resumes at the next statement, and any other
        ' answer ends the application. On an error, a resume can still reach the Dispose line.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - ModificaRecordH", False) = "N" Then Resume Next
        End

    End Sub

End Class

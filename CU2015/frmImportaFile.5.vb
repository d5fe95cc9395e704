Imports CU2015.BasControlli
Partial Public Class frmImportaFile
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes one section G module for the record given by ID and sgProgressivo. It finds or
    ''' creates the matching rows in G1 and G2, keyed by ID, PROGRESSIVO and MODULO, then applies
    ''' each coded entry of Dato to them. Afterwards it marks section G in table D and adds one to
    ''' its module count when the module is new. Dato must hold at least 76 elements, because
    ''' entries 1 to 75 are read and entry 0 is never examined.
    ''' </summary>
    Private Sub ScriviG(ID As Long, sgProgressivo As Long, sgModulo As Long, CodiceAz As String, CFPercipiente As String, ParamArray Dato() As String)
        'il dato è sotto la forma XXXXXÏVVVVVVVVVVVVVVVV dove alle X c'è il nome del campo da valorizzare e VVV VVV.. indica il valore numerico/stringa 
        'da mettere nel campo indicato
        On Error GoTo errExit
        ' Db carries the single G1 row for this ID, PROGRESSIVO and MODULO through every stage:
        ' Open, then AddNew or an in-place edit, then Update and Close. No other statement in the
        ' Sub reads G1.
        Dim Db As New ADODB.Recordset
        ' Db1 does the same job for G2. Its row is filled in the same loop as Db's row, and each
        ' Case decides which of the two recordsets receives the value.
        Dim Db1 As New ADODB.Recordset
        ' Db2 is created only after G1 and G2 have been updated and closed, so table D is touched
        ' last.
        Dim Db2 As ADODB.Recordset
        ' i drives only the normalizing loop. That loop walks Dato from its lower to its upper
        ' bound, so entry 0 and any entry past 75 are normalized even though the scan never reads
        ' them.
        Dim i As Integer
        ' j walks entries 1 to 75 in ascending order. Each assignment simply overwrites its field,
        ' so the order of entries decides which duplicate is kept.
        Dim j As Integer
        ' blnNuovo stays False unless G1 had no row. Whether G2 had a row plays no part, so a call
        ' that creates only the G2 row does not raise the module count in D.
        Dim blnNuovo As Boolean

        ' Both G tables are opened with keyset cursors and pessimistic locking, so AddNew and
        ' in-place edits are allowed and the edited rows are locked until Update. If more than one
        ' row matches the key, only the first one is edited.
        Db.Open("SELECT * FROM G1" & _
                " WHERE ID=" & ID & " AND PROGRESSIVO=" & sgProgressivo & _
                " AND MODULO=" & sgModulo & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ' The G2 query repeats the G1 WHERE clause, so the two rows handled by one call share ID,
        ' PROGRESSIVO and MODULO. The Long arguments are concatenated as plain digits. For
        ' example, ID 12, progressivo 3 and module 1 give WHERE ID=12 AND PROGRESSIVO=3 AND
        ' MODULO=1.
        Db1.Open("SELECT * FROM G2" & _
                " WHERE ID=" & ID & " AND PROGRESSIVO=" & sgProgressivo & _
                " AND MODULO=" & sgModulo & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)

        ' Turning Nothing into "" guarantees that Mid and Trim below always receive a string. A
        ' normalized entry then matches no Case and is skipped.
        For i = LBound(Dato) To UBound(Dato)
            ' Only Nothing is replaced. An entry that already holds text, even if it is all
            ' spaces, is left as it is and is trimmed later inside the Select.
            If IsNothing(Dato(i)) Then Dato(i) = ""
        Next i

        ' Starting values are set only when no G1 row exists yet. On an existing row, every field
        ' absent from Dato keeps its stored value. CodiceAz and CF are also not rewritten, even if
        ' the arguments now differ. Every field that a Case below writes to G1 gets a starting
        ' value here, so a new row never depends on column defaults for fields the file leaves
        ' out. A field added to the Select must be added here as well.
        If Db.EOF Then
            ' This is the only place where blnNuovo becomes True, and only G1 can set it. The
            ' update of D at the end reads it to decide whether a new module is counted.
            blnNuovo = True
            ' AddNew opens a buffer for a new G1 row. The starting values below and any values
            ' from the loop stay in that buffer until Db.Update after the loop writes them.
            Db.AddNew()
            ' The key columns are copied from the arguments. A later call with the same ID,
            ' PROGRESSIVO and MODULO therefore finds this row through the WHERE clause instead of
            ' adding a second one.
            Db.Fields("ID").Value = ID
            Db.Fields("PROGRESSIVO").Value = sgProgressivo
            ' CodiceAz and CF come straight from the caller's strings. They are not part of the
            ' WHERE clause, so a later call that passes different values still matches this row.
            Db.Fields("CodiceAz").Value = CodiceAz
            Db.Fields("CF").Value = CFPercipiente
            ' MODULO is the third key column. Two calls that differ only in sgModulo produce two
            ' separate G1 rows under the same ID and PROGRESSIVO.
            Db.Fields("MODULO").Value = sgModulo
            ' Numeric fields start at 0. A Case in the loop replaces the value only when the file
            ' carries that code in entries 1 to 75.
            Db.Fields("DB001001").Value = 0
            Db.Fields("DB001002").Value = 0
            Db.Fields("DB001003").Value = 0
            Db.Fields("DB001004").Value = 0
            Db.Fields("DB001005").Value = 0
            Db.Fields("DB001006").Value = 0
            Db.Fields("DB001007").Value = 0
            ' These two fields start as empty text; the loop fills them through csData when the
            ' file carries them.
            Db.Fields("DB001008").Value = ""
            Db.Fields("DB001009").Value = ""
            ' DB001010 is a flag, so it starts as False. False is also what the loop stores when
            ' csLong of the entry gives 0.
            Db.Fields("DB001010").Value = False
            Db.Fields("DB001011").Value = 0
            Db.Fields("DB001012").Value = 0
            Db.Fields("DB001016").Value = 0
            Db.Fields("DB001017").Value = 0
            Db.Fields("DB001019").Value = 0
            Db.Fields("DB001020").Value = 0
            Db.Fields("DB001021").Value = 0
            Db.Fields("DB001023").Value = 0
            Db.Fields("DB001024").Value = 0
            Db.Fields("DB001031").Value = 0
            Db.Fields("DB001032").Value = 0
            Db.Fields("DB001033").Value = 0
            Db.Fields("DB001034").Value = 0
            Db.Fields("DB001035").Value = 0
            Db.Fields("DB001036").Value = 0
            Db.Fields("DB001037").Value = 0
            Db.Fields("DB001038").Value = 0
            Db.Fields("DB001051").Value = 0
            Db.Fields("DB001052").Value = 0
            Db.Fields("DB001053").Value = 0
            Db.Fields("DB001054").Value = 0
            Db.Fields("DB001055").Value = 0
            Db.Fields("DB001056").Value = 0
            Db.Fields("DB001057").Value = 0
            Db.Fields("DB001058").Value = 0
            Db.Fields("DB001061").Value = 0
            Db.Fields("DB001062").Value = 0
            Db.Fields("DB001063").Value = 0
            Db.Fields("DB001064").Value = 0
            Db.Fields("DB001065").Value = 0
            Db.Fields("DB001066").Value = 0
            Db.Fields("DB001067").Value = 0
            Db.Fields("DB001068").Value = 0
            Db.Fields("DB001071").Value = 0
            Db.Fields("DB001072").Value = 0
            Db.Fields("DB001073").Value = 0
            Db.Fields("DB001074").Value = 0
            Db.Fields("DB001075").Value = 0
            Db.Fields("DB001076").Value = 0
            Db.Fields("DB001077").Value = 0
            Db.Fields("DB001078").Value = 0
            Db.Fields("DB001079").Value = 0
            Db.Fields("DB001080").Value = 0
            Db.Fields("DB001081").Value = 0
            Db.Fields("DB001082").Value = 0
            ' The DB001101 to DB001114 fields are numeric and start at 0. Their Cases all pass the
            ' trimmed slice through csDbl.
            Db.Fields("DB001101").Value = 0
            Db.Fields("DB001102").Value = 0
            Db.Fields("DB001103").Value = 0
            Db.Fields("DB001104").Value = 0
            Db.Fields("DB001105").Value = 0
            Db.Fields("DB001106").Value = 0
            Db.Fields("DB001107").Value = 0
            Db.Fields("DB001108").Value = 0
            Db.Fields("DB001109").Value = 0
            Db.Fields("DB001110").Value = 0
            Db.Fields("DB001111").Value = 0
            Db.Fields("DB001112").Value = 0
            Db.Fields("DB001113").Value = 0
            Db.Fields("DB001114").Value = 0
            ' DB001115 and DB001116 start as empty text, matching their Cases, which store the
            ' trimmed slice without conversion.
            Db.Fields("DB001115").Value = ""
            Db.Fields("DB001116").Value = ""
            Db.Fields("DB001117").Value = 0
            Db.Fields("DB001118").Value = 0
            Db.Fields("DB001119").Value = 0
            Db.Fields("DB001120").Value = 0
            Db.Fields("DB001121").Value = 0
            Db.Fields("DB001141").Value = 0
            Db.Fields("DB001142").Value = 0
            Db.Fields("DB001143").Value = 0
            Db.Fields("DB001144").Value = 0
            ' DB001145 is a text field among numeric ones. Its Case stores the trimmed slice as
            ' text too, so it starts as an empty string rather than 0.
            Db.Fields("DB001145").Value = ""
            Db.Fields("DB001146").Value = 0
            Db.Fields("DB001147").Value = 0
            Db.Fields("DB001148").Value = 0
            Db.Fields("DB001149").Value = 0
            Db.Fields("DB001150").Value = 0
            Db.Fields("DB001151").Value = 0
            Db.Fields("DB001152").Value = 0
            Db.Fields("DB001153").Value = 0
            Db.Fields("DB001161").Value = 0
            Db.Fields("DB001162").Value = 0
            Db.Fields("DB001163").Value = 0
            Db.Fields("DB001164").Value = 0
            ' DB001166 is the second G1 flag and starts as False.
            Db.Fields("DB001166").Value = False
            Db.Fields("DB001171").Value = 0
            Db.Fields("DB001172").Value = 0
            Db.Fields("DB001173").Value = 0
            Db.Fields("DB001174").Value = 0
            Db.Fields("DB001175").Value = 0
            Db.Fields("DB001184").Value = 0
            Db.Fields("DB001186").Value = 0
            ' DB001191 is a flag and DB001192 is text. Both are filled from the same 16-character
            ' value slice when the file carries them.
            Db.Fields("DB001191").Value = False
            Db.Fields("DB001192").Value = ""

        End If
        ' G2 gets the same treatment as G1: starting values only for a new row, and stored values
        ' untouched otherwise. Annotazioni is set only here; no code in Dato ever writes it.
        If Db1.EOF Then
            ' Whether G2 gets a new row is decided apart from G1. One table can already hold the
            ' row while the other does not, and only the missing row is created.
            Db1.AddNew()
            ' The same five identity columns as in the G1 row are copied, so the pair stays linked
            ' by ID, PROGRESSIVO and MODULO.
            Db1.Fields("ID").Value = ID
            Db1.Fields("PROGRESSIVO").Value = sgProgressivo
            Db1.Fields("CodiceAz").Value = CodiceAz
            Db1.Fields("CF").Value = CFPercipiente
            Db1.Fields("MODULO").Value = sgModulo
            ' The G2 starting values follow the groups of the Select below, in the same order. A
            ' field added to a G2 Case can therefore be placed here next to its neighbours.
            Db1.Fields("DB001201").Value = 0
            Db1.Fields("DB001202").Value = 0
            Db1.Fields("DB001203").Value = 0
            ' DB001204 is the only flag in the 1201 to 1205 group, so it starts as False while the
            ' others start at 0.
            Db1.Fields("DB001204").Value = False
            Db1.Fields("DB001205").Value = 0
            Db1.Fields("DB001221").Value = 0
            Db1.Fields("DB001222").Value = 0
            Db1.Fields("DB001223").Value = 0
            Db1.Fields("DB001241").Value = 0
            Db1.Fields("DB001242").Value = 0
            Db1.Fields("DB001243").Value = 0
            Db1.Fields("DB001244").Value = 0
            Db1.Fields("DB001245").Value = 0
            Db1.Fields("DB001246").Value = 0
            Db1.Fields("DB001261").Value = 0
            Db1.Fields("DB001262").Value = 0
            Db1.Fields("DB001263").Value = 0
            Db1.Fields("DB001264").Value = 0
            ' The 1301 to 1317 fields are numeric, except DB001305, which starts as empty text
            ' because its Case stores the trimmed value without conversion.
            Db1.Fields("DB001301").Value = 0
            Db1.Fields("DB001302").Value = 0
            Db1.Fields("DB001303").Value = 0
            Db1.Fields("DB001304").Value = 0
            Db1.Fields("DB001305").Value = ""
            Db1.Fields("DB001308").Value = 0
            Db1.Fields("DB001309").Value = 0
            Db1.Fields("DB001310").Value = 0
            Db1.Fields("DB001311").Value = 0
            Db1.Fields("DB001312").Value = 0
            Db1.Fields("DB001313").Value = 0
            Db1.Fields("DB001314").Value = 0
            Db1.Fields("DB001315").Value = 0
            Db1.Fields("DB001316").Value = 0
            Db1.Fields("DB001317").Value = 0
            ' DB001323 and DB001324 are numeric. There is no starting value for 1318 to 1322 or
            ' for 1325, just as the Select has no Case for them.
            Db1.Fields("DB001323").Value = 0
            Db1.Fields("DB001324").Value = 0

            ' DB001326 is a flag placed among the numeric fields 1323 to 1331.
            Db1.Fields("DB001326").Value = False

            Db1.Fields("DB001327").Value = 0
            Db1.Fields("DB001328").Value = 0
            Db1.Fields("DB001329").Value = 0
            Db1.Fields("DB001330").Value = 0
            Db1.Fields("DB001331").Value = 0

            ' The whole 1401 to 1413 block is numeric and starts at 0.
            Db1.Fields("DB001401").Value = 0
            Db1.Fields("DB001402").Value = 0
            Db1.Fields("DB001403").Value = 0
            Db1.Fields("DB001404").Value = 0
            Db1.Fields("DB001405").Value = 0
            Db1.Fields("DB001406").Value = 0
            Db1.Fields("DB001407").Value = 0
            Db1.Fields("DB001408").Value = 0
            Db1.Fields("DB001409").Value = 0
            Db1.Fields("DB001410").Value = 0
            Db1.Fields("DB001411").Value = 0
            Db1.Fields("DB001412").Value = 0
            Db1.Fields("DB001413").Value = 0

            ' The 801 group starts its 001 field as False and has only 001, 004 and 005. The 802
            ' to 809 groups start their 001 field as empty text.
            Db1.Fields("DB801001").Value = False
            Db1.Fields("DB801004").Value = ""
            Db1.Fields("DB801005").Value = 0


            ' Every group from 802 to 809 starts with the same seven values in the same order: two
            ' empty strings, three zeros, one empty string and False.
            Db1.Fields("DB802001").Value = ""
            Db1.Fields("DB802004").Value = ""
            Db1.Fields("DB802005").Value = 0
            Db1.Fields("DB802006").Value = 0
            Db1.Fields("DB802A07").Value = 0
            Db1.Fields("DB802B07").Value = ""
            Db1.Fields("DB802008").Value = False


            ' The DB803 block is a copy of the DB802 block with only the group number changed. The
            ' same holds for 804 to 809.
            Db1.Fields("DB803001").Value = ""
            Db1.Fields("DB803004").Value = ""
            Db1.Fields("DB803005").Value = 0
            Db1.Fields("DB803006").Value = 0
            Db1.Fields("DB803A07").Value = 0
            Db1.Fields("DB803B07").Value = ""
            Db1.Fields("DB803008").Value = False

            Db1.Fields("DB804001").Value = ""
            Db1.Fields("DB804004").Value = ""
            Db1.Fields("DB804005").Value = 0
            Db1.Fields("DB804006").Value = 0
            Db1.Fields("DB804A07").Value = 0
            Db1.Fields("DB804B07").Value = ""
            Db1.Fields("DB804008").Value = False

            Db1.Fields("DB805001").Value = ""
            Db1.Fields("DB805004").Value = ""
            Db1.Fields("DB805005").Value = 0
            Db1.Fields("DB805006").Value = 0
            Db1.Fields("DB805A07").Value = 0
            Db1.Fields("DB805B07").Value = ""
            Db1.Fields("DB805008").Value = False

            Db1.Fields("DB806001").Value = ""
            Db1.Fields("DB806004").Value = ""
            Db1.Fields("DB806005").Value = 0
            Db1.Fields("DB806006").Value = 0
            Db1.Fields("DB806A07").Value = 0
            Db1.Fields("DB806B07").Value = ""
            Db1.Fields("DB806008").Value = False

            Db1.Fields("DB807001").Value = ""
            Db1.Fields("DB807004").Value = ""
            Db1.Fields("DB807005").Value = 0
            Db1.Fields("DB807006").Value = 0
            Db1.Fields("DB807A07").Value = 0
            Db1.Fields("DB807B07").Value = ""
            Db1.Fields("DB807008").Value = False

            Db1.Fields("DB808001").Value = ""
            Db1.Fields("DB808004").Value = ""
            Db1.Fields("DB808005").Value = 0
            Db1.Fields("DB808006").Value = 0
            Db1.Fields("DB808A07").Value = 0
            Db1.Fields("DB808B07").Value = ""
            Db1.Fields("DB808008").Value = False

            Db1.Fields("DB809001").Value = ""
            Db1.Fields("DB809004").Value = ""
            Db1.Fields("DB809005").Value = 0
            Db1.Fields("DB809006").Value = 0
            Db1.Fields("DB809A07").Value = 0
            Db1.Fields("DB809B07").Value = ""
            Db1.Fields("DB809008").Value = False


            ' DB810001 stands alone after the 802 to 809 groups and is numeric.
            Db1.Fields("DB810001").Value = 0


            ' The DC001 block mixes all three kinds. Text starts as empty, flags as False and
            ' numbers as 0, each matching the conversion its Case applies.
            Db1.Fields("DC001001").Value = ""
            Db1.Fields("DC001002").Value = False
            Db1.Fields("DC001003").Value = False
            Db1.Fields("DC001004").Value = 0
            Db1.Fields("DC001005").Value = 0
            Db1.Fields("DC001006").Value = 0
            Db1.Fields("DC001007").Value = False
            Db1.Fields("DC001008").Value = ""
            Db1.Fields("DC001009").Value = 0
            Db1.Fields("DC001010").Value = 0
            Db1.Fields("DC001011").Value = 0
            Db1.Fields("DC001012").Value = 0
            Db1.Fields("DC001013").Value = False
            Db1.Fields("DC001014").Value = ""
            Db1.Fields("DC001015").Value = ""
            Db1.Fields("DC001016").Value = ""
            Db1.Fields("DC001017").Value = ""
            Db1.Fields("DC001018").Value = 0
            ' DC001A19 and DC001B19 are two numeric fields that share position 19, and both start
            ' at 0.
            Db1.Fields("DC001A19").Value = 0
            Db1.Fields("DC001B19").Value = 0

            Db1.Fields("DC001020").Value = 0
            Db1.Fields("DC001021").Value = 0
            Db1.Fields("DC001022").Value = ""
            Db1.Fields("DC001023").Value = 0
            Db1.Fields("DC001024").Value = 0
            Db1.Fields("DC001025").Value = 0
            Db1.Fields("DC001026").Value = 0
            Db1.Fields("DC001027").Value = 0
            Db1.Fields("DC001028").Value = 0
            Db1.Fields("DC001029").Value = 0
            Db1.Fields("DC001030").Value = 0
            Db1.Fields("DC001031").Value = 0
            Db1.Fields("DC001032").Value = 0
            Db1.Fields("DC001033").Value = False
            Db1.Fields("DC001034").Value = ""
            Db1.Fields("DC001035").Value = ""
            Db1.Fields("DC001036").Value = ""
            Db1.Fields("DC001037").Value = ""
            Db1.Fields("DC001038").Value = ""
            Db1.Fields("DC001039").Value = ""
            Db1.Fields("DC001040").Value = False


            ' No Case writes Annotazioni, so on an existing G2 row whatever value it already holds
            ' survives every later import of this module.
            Db1.Fields("Annotazioni").Value = ""
        End If
        ' Only entries 1 to 75 are scanned. The first 8 characters of each entry name the target
        ' field, and characters 9 to 24 carry the value. A code that matches no Case is ignored,
        ' and so is an empty entry. If the same code appears twice, the later entry wins because j
        ' only increases. A Dato shorter than 76 elements raises an error that goes to errExit.
        For j = 1 To 75
            ' Trim lets a code shorter than 8 characters, padded with spaces, still match its
            ' Case. The value is always taken as Mid(Dato(j), 9, 16). In a 30-character entry,
            ' characters 9 to 24 are kept and characters 25 to 30 are dropped. In a 12-character
            ' entry, only characters 9 to 12 are read.
            Select Case Trim(Mid(Dato(j), 1, 8))
                ' Example: for the entry "DB001001" followed by "      150", the first Mid gives
                ' "DB001001". The value slice is "      150", which Trim reduces to "150" before
                ' csDbl converts it. An entry that is only the 8-character code passes an empty
                ' string to csDbl.
                Case "DB001001" : Db.Fields("DB001001").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001002" : Db.Fields("DB001002").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001003" : Db.Fields("DB001003").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001004" : Db.Fields("DB001004").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001005" : Db.Fields("DB001005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001006" : Db.Fields("DB001006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001007" : Db.Fields("DB001007").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' DB001008 and DB001009 are converted through csData, although a new row starts
                ' them as empty text rather than a date.
                Case "DB001008" : Db.Fields("DB001008").Value = csData(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001009" : Db.Fields("DB001009").Value = csData(Trim(Mid(Dato(j), 9, 16)))
                ' Comparing the Long from csLong with False widens False to 0, so any nonzero
                ' value stores True and only 0 stores False. For example, "1" and "-1" both give
                ' True. Every flag field below uses this same pattern.
                Case "DB001010" : Db.Fields("DB001010").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' From here to DB001114, every numeric Case uses the same pattern as DB001001: it
                ' trims the 16-character slice and passes it to csDbl.
                Case "DB001011" : Db.Fields("DB001011").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001012" : Db.Fields("DB001012").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001016" : Db.Fields("DB001016").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001017" : Db.Fields("DB001017").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001019" : Db.Fields("DB001019").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001020" : Db.Fields("DB001020").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001021" : Db.Fields("DB001021").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001023" : Db.Fields("DB001023").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001024" : Db.Fields("DB001024").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001031" : Db.Fields("DB001031").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001032" : Db.Fields("DB001032").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001033" : Db.Fields("DB001033").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001034" : Db.Fields("DB001034").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001035" : Db.Fields("DB001035").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001036" : Db.Fields("DB001036").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001037" : Db.Fields("DB001037").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001038" : Db.Fields("DB001038").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001051" : Db.Fields("DB001051").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001052" : Db.Fields("DB001052").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001053" : Db.Fields("DB001053").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001054" : Db.Fields("DB001054").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001055" : Db.Fields("DB001055").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001056" : Db.Fields("DB001056").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001057" : Db.Fields("DB001057").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001058" : Db.Fields("DB001058").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001061" : Db.Fields("DB001061").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001062" : Db.Fields("DB001062").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001063" : Db.Fields("DB001063").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001064" : Db.Fields("DB001064").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001065" : Db.Fields("DB001065").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001066" : Db.Fields("DB001066").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001067" : Db.Fields("DB001067").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001068" : Db.Fields("DB001068").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001071" : Db.Fields("DB001071").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001072" : Db.Fields("DB001072").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001073" : Db.Fields("DB001073").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001074" : Db.Fields("DB001074").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001075" : Db.Fields("DB001075").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001076" : Db.Fields("DB001076").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001077" : Db.Fields("DB001077").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001078" : Db.Fields("DB001078").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001079" : Db.Fields("DB001079").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001080" : Db.Fields("DB001080").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001081" : Db.Fields("DB001081").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001082" : Db.Fields("DB001082").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001101" : Db.Fields("DB001101").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001102" : Db.Fields("DB001102").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001103" : Db.Fields("DB001103").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001104" : Db.Fields("DB001104").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001105" : Db.Fields("DB001105").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001106" : Db.Fields("DB001106").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001107" : Db.Fields("DB001107").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001108" : Db.Fields("DB001108").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001109" : Db.Fields("DB001109").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001110" : Db.Fields("DB001110").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001111" : Db.Fields("DB001111").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001112" : Db.Fields("DB001112").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001113" : Db.Fields("DB001113").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001114" : Db.Fields("DB001114").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' DB001115 and DB001116 are stored as trimmed text with no conversion, and so are
                ' DB001145, DB001192 and DB001305.
                Case "DB001115" : Db.Fields("DB001115").Value = (Trim(Mid(Dato(j), 9, 16)))
                Case "DB001116" : Db.Fields("DB001116").Value = (Trim(Mid(Dato(j), 9, 16)))
                ' Numeric handling through csDbl resumes after the two text codes.
                Case "DB001117" : Db.Fields("DB001117").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001118" : Db.Fields("DB001118").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001119" : Db.Fields("DB001119").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001120" : Db.Fields("DB001120").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001121" : Db.Fields("DB001121").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001141" : Db.Fields("DB001141").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001142" : Db.Fields("DB001142").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001143" : Db.Fields("DB001143").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001144" : Db.Fields("DB001144").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' DB001145 is stored as trimmed text, so a slice of "  ABC  " is saved as "ABC".
                Case "DB001145" : Db.Fields("DB001145").Value = (Trim(Mid(Dato(j), 9, 16)))

                Case "DB001146" : Db.Fields("DB001146").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001147" : Db.Fields("DB001147").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001148" : Db.Fields("DB001148").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001149" : Db.Fields("DB001149").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001150" : Db.Fields("DB001150").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))


                Case "DB001151" : Db.Fields("DB001151").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001152" : Db.Fields("DB001152").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001153" : Db.Fields("DB001153").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001161" : Db.Fields("DB001161").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001162" : Db.Fields("DB001162").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001163" : Db.Fields("DB001163").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001164" : Db.Fields("DB001164").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                ' DB001166 uses the same flag test: a value of "0" stores False, and a value such
                ' as "2" stores True.
                Case "DB001166" : Db.Fields("DB001166").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB001171" : Db.Fields("DB001171").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001172" : Db.Fields("DB001172").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001173" : Db.Fields("DB001173").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001174" : Db.Fields("DB001174").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001175" : Db.Fields("DB001175").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001184" : Db.Fields("DB001184").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001186" : Db.Fields("DB001186").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                ' DB001191 is the last flag that is written to G1.
                Case "DB001191" : Db.Fields("DB001191").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' DB001192 is the last code routed to G1. The Case after it is the first one that
                ' writes to Db1.
                Case "DB001192" : Db.Fields("DB001192").Value = (Trim(Mid(Dato(j), 9, 16)))

                ' From this Case on, codes write to G2 (Db1); codes up to DB001192 write to G1
                ' (Db). The routing follows the number range, not the DB prefix, so a new DB001
                ' code must be placed with the table it belongs to.
                Case "DB001201" : Db1.Fields("DB001201").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001202" : Db1.Fields("DB001202").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001203" : Db1.Fields("DB001203").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' DB001204 is the only flag in the 1200 range of G2, and it uses the same csLong
                ' <> False test as the flags in G1.
                Case "DB001204" : Db1.Fields("DB001204").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                Case "DB001205" : Db1.Fields("DB001205").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001221" : Db1.Fields("DB001221").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001222" : Db1.Fields("DB001222").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001223" : Db1.Fields("DB001223").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001241" : Db1.Fields("DB001241").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001242" : Db1.Fields("DB001242").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001243" : Db1.Fields("DB001243").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001244" : Db1.Fields("DB001244").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001245" : Db1.Fields("DB001245").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001246" : Db1.Fields("DB001246").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001261" : Db1.Fields("DB001261").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001262" : Db1.Fields("DB001262").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001263" : Db1.Fields("DB001263").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001264" : Db1.Fields("DB001264").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DB001301" : Db1.Fields("DB001301").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001302" : Db1.Fields("DB001302").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001303" : Db1.Fields("DB001303").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001304" : Db1.Fields("DB001304").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' DB001305 is the only text field in the 1300 range of G2.
                Case "DB001305" : Db1.Fields("DB001305").Value = (Trim(Mid(Dato(j), 9, 16)))

                Case "DB001308" : Db1.Fields("DB001308").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001309" : Db1.Fields("DB001309").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001310" : Db1.Fields("DB001310").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001311" : Db1.Fields("DB001311").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001312" : Db1.Fields("DB001312").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001313" : Db1.Fields("DB001313").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001314" : Db1.Fields("DB001314").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001315" : Db1.Fields("DB001315").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001316" : Db1.Fields("DB001316").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001317" : Db1.Fields("DB001317").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001323" : Db1.Fields("DB001323").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001324" : Db1.Fields("DB001324").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                ' DB001326 is the flag of the 1323 to 1331 range.
                Case "DB001326" : Db1.Fields("DB001326").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB001327" : Db1.Fields("DB001327").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001328" : Db1.Fields("DB001328").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001329" : Db1.Fields("DB001329").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001330" : Db1.Fields("DB001330").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001331" : Db1.Fields("DB001331").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                ' The DB001401 to DB001413 Cases are all numeric and write to G2.
                Case "DB001401" : Db1.Fields("DB001401").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001402" : Db1.Fields("DB001402").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001403" : Db1.Fields("DB001403").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001404" : Db1.Fields("DB001404").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001405" : Db1.Fields("DB001405").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001406" : Db1.Fields("DB001406").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001407" : Db1.Fields("DB001407").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001408" : Db1.Fields("DB001408").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001409" : Db1.Fields("DB001409").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001410" : Db1.Fields("DB001410").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001411" : Db1.Fields("DB001411").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001412" : Db1.Fields("DB001412").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB001413" : Db1.Fields("DB001413").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                ' DB801001 is a flag, while DB802001 to DB809001 are text. The 801 group also has
                ' only three fields (001, 004, 005) instead of seven.
                Case "DB801001" : Db1.Fields("DB801001").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' DB801004 is stored as trimmed text and DB801005 as a number, matching their
                ' starting values.
                Case "DB801004" : Db1.Fields("DB801004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB801005" : Db1.Fields("DB801005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                ' Groups DB802 to DB809 share one layout: 001 and 004 are text; 005, 006 and A07
                ' are numbers; B07 is text; 008 is a flag. The same layout is repeated in the
                ' default block, so a change to one group has to be made in both places for every
                ' group.
                Case "DB802001" : Db1.Fields("DB802001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB802004" : Db1.Fields("DB802004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB802005" : Db1.Fields("DB802005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB802006" : Db1.Fields("DB802006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB802A07" : Db1.Fields("DB802A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB802B07" : Db1.Fields("DB802B07").Value = Trim(Mid(Dato(j), 9, 16))
                ' The 008 code of each group is its flag. A value of "0" stores False, and a value
                ' that csLong turns into a nonzero number stores True.
                Case "DB802008" : Db1.Fields("DB802008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                ' DB803 follows the DB802 layout exactly, and so do the later groups up to 809.
                ' Only the group number changes in each code and field name.
                Case "DB803001" : Db1.Fields("DB803001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB803004" : Db1.Fields("DB803004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB803005" : Db1.Fields("DB803005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB803006" : Db1.Fields("DB803006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB803A07" : Db1.Fields("DB803A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB803B07" : Db1.Fields("DB803B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB803008" : Db1.Fields("DB803008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB804001" : Db1.Fields("DB804001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB804004" : Db1.Fields("DB804004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB804005" : Db1.Fields("DB804005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB804006" : Db1.Fields("DB804006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB804A07" : Db1.Fields("DB804A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB804B07" : Db1.Fields("DB804B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB804008" : Db1.Fields("DB804008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB805001" : Db1.Fields("DB805001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB805004" : Db1.Fields("DB805004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB805005" : Db1.Fields("DB805005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB805006" : Db1.Fields("DB805006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB805A07" : Db1.Fields("DB805A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB805B07" : Db1.Fields("DB805B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB805008" : Db1.Fields("DB805008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB806001" : Db1.Fields("DB806001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB806004" : Db1.Fields("DB806004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB806005" : Db1.Fields("DB806005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB806006" : Db1.Fields("DB806006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB806A07" : Db1.Fields("DB806A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB806B07" : Db1.Fields("DB806B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB806008" : Db1.Fields("DB806008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB807001" : Db1.Fields("DB807001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB807004" : Db1.Fields("DB807004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB807005" : Db1.Fields("DB807005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB807006" : Db1.Fields("DB807006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB807A07" : Db1.Fields("DB807A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB807B07" : Db1.Fields("DB807B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB807008" : Db1.Fields("DB807008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)


                Case "DB808001" : Db1.Fields("DB808001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB808004" : Db1.Fields("DB808004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB808005" : Db1.Fields("DB808005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB808006" : Db1.Fields("DB808006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB808A07" : Db1.Fields("DB808A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB808B07" : Db1.Fields("DB808B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB808008" : Db1.Fields("DB808008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                Case "DB809001" : Db1.Fields("DB809001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB809004" : Db1.Fields("DB809004").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB809005" : Db1.Fields("DB809005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB809006" : Db1.Fields("DB809006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB809A07" : Db1.Fields("DB809A07").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DB809B07" : Db1.Fields("DB809B07").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DB809008" : Db1.Fields("DB809008").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

                ' DB810001 is numeric, unlike the 001 fields of the 802 to 809 groups, which are
                ' text.
                Case "DB810001" : Db1.Fields("DB810001").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))


                ' DC001001 is stored as trimmed text. The two flags DC001002 and DC001003 follow
                ' it.
                Case "DC001001" : Db1.Fields("DC001001").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001002" : Db1.Fields("DC001002").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                Case "DC001003" : Db1.Fields("DC001003").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' DC001004 to DC001006 are numbers converted through csDbl.
                Case "DC001004" : Db1.Fields("DC001004").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001005" : Db1.Fields("DC001005").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001006" : Db1.Fields("DC001006").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001007" : Db1.Fields("DC001007").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' DC001008 is stored without Trim, so the spaces around the value in the
                ' 16-character slice are kept as read.
                Case "DC001008" : Db1.Fields("DC001008").Value = Mid(Dato(j), 9, 16)
                Case "DC001009" : Db1.Fields("DC001009").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001010" : Db1.Fields("DC001010").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001011" : Db1.Fields("DC001011").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001012" : Db1.Fields("DC001012").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DC001013" : Db1.Fields("DC001013").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' Like DC001008, DC001014 keeps its surrounding spaces because no Trim is applied.
                Case "DC001014" : Db1.Fields("DC001014").Value = Mid(Dato(j), 9, 16)
                ' DC001015 to DC001017 are trimmed, unlike DC001014 just above, so their leading
                ' and trailing spaces are removed.
                Case "DC001015" : Db1.Fields("DC001015").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001016" : Db1.Fields("DC001016").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001017" : Db1.Fields("DC001017").Value = Trim(Mid(Dato(j), 9, 16))

                Case "DC001018" : Db1.Fields("DC001018").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' The codes DC001A19 and DC001B19 are matched exactly as written, letters
                ' included.
                Case "DC001A19" : Db1.Fields("DC001A19").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001B19" : Db1.Fields("DC001B19").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))

                Case "DC001020" : Db1.Fields("DC001020").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001021" : Db1.Fields("DC001021").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                ' DC001022 is trimmed text placed among numeric fields.
                Case "DC001022" : Db1.Fields("DC001022").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001023" : Db1.Fields("DC001023").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001024" : Db1.Fields("DC001024").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001025" : Db1.Fields("DC001025").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001026" : Db1.Fields("DC001026").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001027" : Db1.Fields("DC001027").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001028" : Db1.Fields("DC001028").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001029" : Db1.Fields("DC001029").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001030" : Db1.Fields("DC001030").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001031" : Db1.Fields("DC001031").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001032" : Db1.Fields("DC001032").Value = csDbl(Trim(Mid(Dato(j), 9, 16)))
                Case "DC001033" : Db1.Fields("DC001033").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)
                ' DC001034 is also stored untrimmed, up to 16 characters.
                Case "DC001034" : Db1.Fields("DC001034").Value = Mid(Dato(j), 9, 16)
                ' DC001035 to DC001039 are trimmed text, unlike DC001034 before them.
                Case "DC001035" : Db1.Fields("DC001035").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001036" : Db1.Fields("DC001036").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001037" : Db1.Fields("DC001037").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001038" : Db1.Fields("DC001038").Value = Trim(Mid(Dato(j), 9, 16))
                Case "DC001039" : Db1.Fields("DC001039").Value = Trim(Mid(Dato(j), 9, 16))
                ' DC001040 is the last code handled. Any entry whose code is not among the listed
                ' Cases passes through the Select without effect.
                Case "DC001040" : Db1.Fields("DC001040").Value = (csLong(Trim(Mid(Dato(j), 9, 16))) <> False)

            End Select
        Next j
        ' Update runs on both rows whether or not any Case matched. A new row holding only
        ' starting values is therefore still saved.
        Db.Update()
        ' Each recordset holds its own row, so Db can be closed before Db1 is updated.
        Db.Close()
        ' Db1.Update writes the G2 row in the same way, including a new row that holds only its
        ' starting values.
        Db1.Update()
        ' After this Close both G rows are saved, and neither recordset is used again.
        Db1.Close()


        ' A fresh Recordset is needed here because Db2 was declared without New.
        Db2 = New ADODB.Recordset
        ' D is filtered by ID and PROGRESSIVO only, with no MODULO, so one row stands for the
        ' whole record rather than for each module.
        Db2.Open("SELECT * FROM D" & _
                " WHERE ID=" & ID & " AND PROGRESSIVO=" & sgProgressivo & _
                "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ' When D has no row for this record, nothing is marked. The G1 and G2 rows written above
        ' stay saved.
        If Db2.EOF = False Then
            ' QUADROG is set on every call that finds the D row, whether or not the module is new.
            ' Example: with NMODULIG at 0, a first call for module 1 creates the G1 row and raises
            ' it to 1. A repeat call for module 1 leaves it at 1, and a call for module 2 raises
            ' it to 2.
            Db2.Fields("QUADROG").Value = True
            ' The count rises by one only when the G1 row was created by this call, so the
            ' several G records of one module count it once.
            If blnNuovo Then Db2.Fields("NMODULIG").Value = Db2.Fields("NMODULIG").Value + 1
            ' A single Update writes both the QUADROG flag and the NMODULIG count.
            Db2.Update()
        End If
        ' Db2 is closed whether or not a D row was found.
        Db2.Close()

        ' Exit Sub keeps the normal path from running into the handler below.
        Exit Sub
' Any runtime error raised after On Error GoTo errExit jumps here. That includes errors from an
' Open, from a field assignment, from csDbl, csData or csLong, or from a Dato that is too short.
' The form's Text and the name ScriviG go to GestioneERRORE with the error number and description.
errExit:
        ' If GestioneERRORE returns anything other than "N", Resume Next continues at the
        ' statement after the one that failed. A failing assignment is skipped and the rest of the
        ' import goes on, so rows can be saved with some fields left at their previous or starting
        ' values. On "N", End is reached, which stops the whole application, not just this Sub.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " ScriviG", False) <> "N" Then
            ' Resume Next returns to the statement right after the one that failed. For a failure
            ' inside a single-line Case, that is the end of the Select, so the loop goes on with
            ' the next j.
            Resume Next
        End If
        End
    End Sub

End Class

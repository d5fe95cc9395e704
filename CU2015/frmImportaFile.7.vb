Partial Public Class frmImportaFile
    Inherits System.Windows.Forms.Form

#Region "Fondi Dichiarazioni"

    ''' <summary>
    ''' Copies every declaration of the imported model IDcom into the company IDcomAziendaPresente.
    ''' Each declaration goes in D, and its H, G1 and G2 rows go with it, all under one new
    ''' PROGRESSIVO per declaration. The imported model is then removed.
    ''' </summary>
    Private Sub FondiDichiarazioni()

        ' Rec has two roles in turn. First it is a read-only scan of the present company's
        ' declarations to find the next free number. After Close it becomes an unfiltered append
        ' target for D. Because it is declared As New, the same Recordset object is closed and
        ' reopened rather than replaced.
        Dim Rec As New ADODB.Recordset
        ' RecH and the other recordsets without a suffix are append targets, each opened on its
        ' whole table with pessimistic locking. Their "Com" partners are read-only keyset cursors
        ' filtered to one source declaration. Each pair is opened and closed once for every
        ' declaration inside the main loop.
        Dim RecH As New ADODB.Recordset
        ' RecD drives the main loop. It walks the imported model's declarations, and its current
        ' row supplies two values: the old PROGRESSIVO used to find the child rows, and the
        ' CodiceAz written onto them.
        Dim RecD As New ADODB.Recordset
        ' Source cursor for the H rows of the current imported declaration. It is reopened with a
        ' new PROGRESSIVO filter on every pass of the main loop.
        Dim RecHCom As New ADODB.Recordset
        ' Append target for G1, unfiltered and pessimistically locked like RecH.
        Dim RecG1 As New ADODB.Recordset
        ' Source cursor for the G1 rows of the current imported declaration, filtered by IDcom and
        ' the old PROGRESSIVO.
        Dim RecG1Com As New ADODB.Recordset
        ' Append target for G2, opened the same way as RecH and RecG1.
        Dim RecG2 As New ADODB.Recordset
        ' Source cursor for the G2 rows of the current imported declaration, filtered the same way
        ' as RecHCom and RecG1Com.
        Dim RecG2Com As New ADODB.Recordset

        ' Holds the next PROGRESSIVO to hand out in the present company. The D insert and the H,
        ' G1 and G2 inserts of the same declaration all read it, and it only grows during the
        ' method.
        Dim ProgressivoCom As Long
        ' Starting at 1 means that a company with no numbered declarations gives its first copied
        ' declaration the number 1.
        ProgressivoCom = 1
        ' Scans the company's existing declarations and sets ProgressivoCom one above the highest
        ' PROGRESSIVO. For example, existing numbers 1, 2 and 5 give 6. With no declarations, or
        ' only null numbers, it stays 1.
        Rec.Open("SELECT * FROM D WHERE ID=" & IDcomAziendaPresente & " ORDER BY PROGRESSIVO", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        ' An empty result set is at EOF from the start, so the loop body never runs and
        ' ProgressivoCom keeps its starting value.
        Do While Not Rec.EOF
            ' Rows with a null PROGRESSIVO are skipped and do not affect the next number.
            If Not IsDBNull(Rec.Fields("PROGRESSIVO").Value) Then
                ' Value is an Object, so this comparison and the addition below are resolved at
                ' run time against the Long counter. Tracing the numbers 3, 3 and 4: the first 3
                ' sets the counter to 4, the second 3 fails the test against 4 and changes
                ' nothing, and 4 sets it to 5.
                If Rec.Fields("PROGRESSIVO").Value >= ProgressivoCom Then
                    ' The >= test keeps the running maximum whatever order the rows arrive in.
                    ' Duplicate numbers simply give the same result twice.
                    ProgressivoCom = Rec.Fields("PROGRESSIVO").Value + 1
                End If
            End If
            ' Advancing here is what ends the loop; the cursor reaches EOF after the last row.
            Rec.MoveNext()
        Loop
        ' Rec must be closed here because the same object is reopened right below with a different
        ' query and lock type.
        Rec.Close()

        ' Rec is reopened with a pessimistic lock because the read-only cursor used for the scan
        ' above cannot take AddNew. This recordset is only used to append the copied declarations,
        ' and the rows it loads are not read.
        Rec.Open("SELECT * FROM D", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)

        ' Ordered by PROGRESSIVO so the imported declarations keep their relative order when
        ' renumbered. With the archive ending at 5, imported 1, 2 and 3 become 6, 7 and 8.
        RecD.Open("SELECT * FROM D WHERE ID=" & IDcom & " ORDER BY PROGRESSIVO", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        ' Each pass copies one imported declaration and all of its H, G1 and G2 rows before moving
        ' on. The counter rises by exactly one per pass, so gaps in the source numbers are closed
        ' up. With the archive ending at 5, imported 1, 3 and 7 become 6, 7 and 8. If the imported
        ' model has no declarations, nothing is added, but the model is still deleted at the end.
        Do While Not RecD.EOF
            ' AddNew starts an empty row in the edit buffer. The column assignments that follow
            ' fill it, and the Update call after them writes it.
            Rec.AddNew()
            ' Only ID and PROGRESSIVO are replaced; every other listed column is copied unchanged.
            ' A column of D not named in this list is not carried over, so a new column must be
            ' added here as well.
            Rec.Fields("ID").Value = IDcomAziendaPresente
            ' This number, not the source PROGRESSIVO, is the key under which the H, G1 and G2
            ' copies of this declaration are also stored.
            Rec.Fields("PROGRESSIVO").Value = ProgressivoCom
            ' The source CodiceAz is read again for every child row below, so the declaration and
            ' all its child copies carry the same value.
            Rec.Fields("CodiceAz").Value = RecD.Fields("CodiceAz").Value
            ' CF is copied as stored in the source declaration. The child rows take their CF from
            ' their own source rows, not from this one.
            Rec.Fields("CF").Value = RecD.Fields("CF").Value
            ' Surname, name and sex are copied as they are, with no check or normalisation in this
            ' method.
            Rec.Fields("COGNOME").Value = RecD.Fields("COGNOME").Value
            Rec.Fields("NOME").Value = RecD.Fields("NOME").Value
            Rec.Fields("SESSO").Value = RecD.Fields("SESSO").Value
            ' Birth date and birthplace are passed through from the source row as stored.
            Rec.Fields("DATANASCITA").Value = RecD.Fields("DATANASCITA").Value
            Rec.Fields("COMUNENASCITA").Value = RecD.Fields("COMUNENASCITA").Value
            Rec.Fields("PRNASCITA").Value = RecD.Fields("PRNASCITA").Value
            ' These three values are copied as stored; nothing here derives them from other
            ' columns.
            Rec.Fields("CATECORIEPARTICOLARI").Value = RecD.Fields("CATECORIEPARTICOLARI").Value
            Rec.Fields("EVENTIECCEZ").Value = RecD.Fields("EVENTIECCEZ").Value
            Rec.Fields("CASIDIESCLUSIONE").Value = RecD.Fields("CASIDIESCLUSIONE").Value
            ' The two year-specific municipality groups, each with name, province and code, are
            ' copied as a block. The code is not looked up again from the name.
            Rec.Fields("COMUNE2014").Value = RecD.Fields("COMUNE2014").Value
            Rec.Fields("PR2014").Value = RecD.Fields("PR2014").Value
            Rec.Fields("CODICECOMUNE2014").Value = RecD.Fields("CODICECOMUNE2014").Value
            Rec.Fields("COMUNE2015").Value = RecD.Fields("COMUNE2015").Value
            Rec.Fields("PR2015").Value = RecD.Fields("PR2015").Value
            Rec.Fields("CODICECOMUNE2015").Value = RecD.Fields("CODICECOMUNE2015").Value
            ' RCF and the columns with the E prefix are copied as they are, whatever they contain.
            Rec.Fields("RCF").Value = RecD.Fields("RCF").Value
            Rec.Fields("ECF").Value = RecD.Fields("ECF").Value
            Rec.Fields("ELOCALITA").Value = RecD.Fields("ELOCALITA").Value
            Rec.Fields("EINDIRIZZO").Value = RecD.Fields("EINDIRIZZO").Value
            Rec.Fields("ECODICESTATO").Value = RecD.Fields("ECODICESTATO").Value
            ' QUADROG and QUADROH are copied as values only. The child copies below never consult
            ' them: H, G1 and G2 rows are copied whenever rows exist under the old number,
            ' whatever these columns hold.
            Rec.Fields("QUADROG").Value = RecD.Fields("QUADROG").Value
            Rec.Fields("QUADROH").Value = RecD.Fields("QUADROH").Value
            ' DatoAnomalo is carried over as stored and is not recomputed after the copy.
            Rec.Fields("DatoAnomalo").Value = RecD.Fields("DatoAnomalo").Value
            ' ORDINEINTERNO is copied unchanged. Unlike PROGRESSIVO it is not renumbered, so it
            ' may repeat a value already used in the present company.
            Rec.Fields("ORDINEINTERNO").Value = RecD.Fields("ORDINEINTERNO").Value
            ' NMODULIG and NMODULIH are copied, not recounted from the child rows written below.
            ' They match the copies only as far as they matched the source rows.
            Rec.Fields("NMODULIG").Value = RecD.Fields("NMODULIG").Value
            Rec.Fields("NMODULIH").Value = RecD.Fields("NMODULIH").Value
            ' The declaration row is saved before its child rows are copied, so it already exists
            ' under the new number if a later step fails.
            Rec.Update()

            ' The target recordset is opened and closed once per declaration, together with the
            ' filtered source below.
            RecH.Open("SELECT * FROM H", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            ' Child rows are found by the declaration's original PROGRESSIVO under IDcom but
            ' written under ProgressivoCom. The link between a declaration and its H rows
            ' therefore holds only because parent and children receive the same renumbered value.
            RecHCom.Open("SELECT * FROM H WHERE ID=" & IDcom & " AND PROGRESSIVO=" & RecD.Fields("PROGRESSIVO").Value & "", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            ' A declaration with no H rows skips this loop, and the declaration itself is still
            ' copied.
            Do While Not RecHCom.EOF
                ' One target row is added for each source H row, so the copy has exactly as many H
                ' rows as the source declaration.
                RecH.AddNew()
                ' ID and PROGRESSIVO together tie the new H row to the declaration just written
                ' under the present company.
                RecH.Fields("ID").Value = IDcomAziendaPresente
                RecH.Fields("PROGRESSIVO").Value = ProgressivoCom
                ' CodiceAz comes from the parent D row, not from the H row, so every copied child
                ' carries the declaration's company code.
                RecH.Fields("CodiceAz").Value = RecD.Fields("CodiceAz").Value
                ' Unlike CodiceAz, CF comes from the H row itself.
                RecH.Fields("CF").Value = RecHCom.Fields("CF").Value
                ' MODULO is copied unchanged, so the module numbers within the declaration stay as
                ' they were in the source.
                RecH.Fields("MODULO").Value = RecHCom.Fields("MODULO").Value
                ' The AU columns form a contiguous run from AU001001 to AU001023, and each listed
                ' column is copied unchanged.
                RecH.Fields("AU001001").Value = RecHCom.Fields("AU001001").Value
                RecH.Fields("AU001002").Value = RecHCom.Fields("AU001002").Value
                RecH.Fields("AU001003").Value = RecHCom.Fields("AU001003").Value
                RecH.Fields("AU001004").Value = RecHCom.Fields("AU001004").Value
                RecH.Fields("AU001005").Value = RecHCom.Fields("AU001005").Value
                RecH.Fields("AU001006").Value = RecHCom.Fields("AU001006").Value
                RecH.Fields("AU001007").Value = RecHCom.Fields("AU001007").Value
                RecH.Fields("AU001008").Value = RecHCom.Fields("AU001008").Value
                RecH.Fields("AU001009").Value = RecHCom.Fields("AU001009").Value
                RecH.Fields("AU001010").Value = RecHCom.Fields("AU001010").Value
                RecH.Fields("AU001011").Value = RecHCom.Fields("AU001011").Value
                RecH.Fields("AU001012").Value = RecHCom.Fields("AU001012").Value
                RecH.Fields("AU001013").Value = RecHCom.Fields("AU001013").Value
                RecH.Fields("AU001014").Value = RecHCom.Fields("AU001014").Value
                RecH.Fields("AU001015").Value = RecHCom.Fields("AU001015").Value
                RecH.Fields("AU001016").Value = RecHCom.Fields("AU001016").Value
                RecH.Fields("AU001017").Value = RecHCom.Fields("AU001017").Value
                RecH.Fields("AU001018").Value = RecHCom.Fields("AU001018").Value
                RecH.Fields("AU001019").Value = RecHCom.Fields("AU001019").Value
                RecH.Fields("AU001020").Value = RecHCom.Fields("AU001020").Value
                RecH.Fields("AU001021").Value = RecHCom.Fields("AU001021").Value
                RecH.Fields("AU001022").Value = RecHCom.Fields("AU001022").Value
                RecH.Fields("AU001023").Value = RecHCom.Fields("AU001023").Value
                ' Each H row is written as soon as it is filled. A failure partway through
                ' therefore leaves the earlier rows of this declaration already stored.
                RecH.Update()
                ' Without this step the loop would keep adding copies of the same source row and
                ' never reach EOF.
                RecHCom.MoveNext()
            Loop
            ' Both recordsets are closed before the next declaration, because ADO raises an error
            ' when Open is called on a Recordset that is already open.
            RecHCom.Close()
            ' The target is closed as well, so that it is reopened fresh for the next declaration.
            RecH.Close()

            ' This recordset is only used to append G1 copies; none of the rows it loads are read.
            RecG1.Open("SELECT * FROM G1", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            ' Same rule as for H: rows are looked up by the old number and written under
            ' ProgressivoCom.
            RecG1Com.Open("SELECT * FROM G1 WHERE ID=" & IDcom & " AND PROGRESSIVO=" & RecD.Fields("PROGRESSIVO").Value & "", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            ' A declaration with no G1 rows skips this loop, and the G2 step below still runs for
            ' it.
            Do While Not RecG1Com.EOF
                ' One G1 row is added for each source G1 row.
                RecG1.AddNew()
                RecG1.Fields("ID").Value = IDcomAziendaPresente
                RecG1.Fields("PROGRESSIVO").Value = ProgressivoCom
                ' CodiceAz is taken from the parent D row, as for H.
                RecG1.Fields("CodiceAz").Value = RecD.Fields("CodiceAz").Value
                ' CF and MODULO come from the G1 row itself, as they do for H.
                RecG1.Fields("CF").Value = RecG1Com.Fields("CF").Value
                RecG1.Fields("MODULO").Value = RecG1Com.Fields("MODULO").Value
                ' Only the G1 columns named here are copied. Any other G1 column is left unset on
                ' the new row, so a column added to the table must be added to this list too.
                RecG1.Fields("DB001001").Value = RecG1Com.Fields("DB001001").Value
                ' The DB001 names are listed in ascending order, but the run is not contiguous:
                ' after DB001012, for example, it resumes at DB001016. Only the names listed are
                ' assigned.
                RecG1.Fields("DB001002").Value = RecG1Com.Fields("DB001002").Value
                RecG1.Fields("DB001003").Value = RecG1Com.Fields("DB001003").Value
                RecG1.Fields("DB001004").Value = RecG1Com.Fields("DB001004").Value
                RecG1.Fields("DB001005").Value = RecG1Com.Fields("DB001005").Value
                RecG1.Fields("DB001006").Value = RecG1Com.Fields("DB001006").Value
                RecG1.Fields("DB001007").Value = RecG1Com.Fields("DB001007").Value
                RecG1.Fields("DB001008").Value = RecG1Com.Fields("DB001008").Value
                RecG1.Fields("DB001009").Value = RecG1Com.Fields("DB001009").Value
                RecG1.Fields("DB001010").Value = RecG1Com.Fields("DB001010").Value
                RecG1.Fields("DB001011").Value = RecG1Com.Fields("DB001011").Value
                RecG1.Fields("DB001012").Value = RecG1Com.Fields("DB001012").Value
                RecG1.Fields("DB001016").Value = RecG1Com.Fields("DB001016").Value
                RecG1.Fields("DB001017").Value = RecG1Com.Fields("DB001017").Value
                RecG1.Fields("DB001019").Value = RecG1Com.Fields("DB001019").Value
                RecG1.Fields("DB001020").Value = RecG1Com.Fields("DB001020").Value
                RecG1.Fields("DB001021").Value = RecG1Com.Fields("DB001021").Value
                RecG1.Fields("DB001023").Value = RecG1Com.Fields("DB001023").Value
                RecG1.Fields("DB001024").Value = RecG1Com.Fields("DB001024").Value
                RecG1.Fields("DB001031").Value = RecG1Com.Fields("DB001031").Value
                RecG1.Fields("DB001032").Value = RecG1Com.Fields("DB001032").Value
                RecG1.Fields("DB001033").Value = RecG1Com.Fields("DB001033").Value
                RecG1.Fields("DB001034").Value = RecG1Com.Fields("DB001034").Value
                RecG1.Fields("DB001035").Value = RecG1Com.Fields("DB001035").Value
                RecG1.Fields("DB001036").Value = RecG1Com.Fields("DB001036").Value
                RecG1.Fields("DB001037").Value = RecG1Com.Fields("DB001037").Value
                RecG1.Fields("DB001038").Value = RecG1Com.Fields("DB001038").Value
                RecG1.Fields("DB001051").Value = RecG1Com.Fields("DB001051").Value
                RecG1.Fields("DB001052").Value = RecG1Com.Fields("DB001052").Value
                RecG1.Fields("DB001053").Value = RecG1Com.Fields("DB001053").Value
                RecG1.Fields("DB001054").Value = RecG1Com.Fields("DB001054").Value
                RecG1.Fields("DB001055").Value = RecG1Com.Fields("DB001055").Value
                RecG1.Fields("DB001056").Value = RecG1Com.Fields("DB001056").Value
                RecG1.Fields("DB001057").Value = RecG1Com.Fields("DB001057").Value
                RecG1.Fields("DB001058").Value = RecG1Com.Fields("DB001058").Value
                RecG1.Fields("DB001061").Value = RecG1Com.Fields("DB001061").Value
                RecG1.Fields("DB001062").Value = RecG1Com.Fields("DB001062").Value
                RecG1.Fields("DB001063").Value = RecG1Com.Fields("DB001063").Value
                RecG1.Fields("DB001064").Value = RecG1Com.Fields("DB001064").Value
                RecG1.Fields("DB001065").Value = RecG1Com.Fields("DB001065").Value
                RecG1.Fields("DB001066").Value = RecG1Com.Fields("DB001066").Value
                RecG1.Fields("DB001067").Value = RecG1Com.Fields("DB001067").Value
                RecG1.Fields("DB001068").Value = RecG1Com.Fields("DB001068").Value
                RecG1.Fields("DB001071").Value = RecG1Com.Fields("DB001071").Value
                RecG1.Fields("DB001072").Value = RecG1Com.Fields("DB001072").Value
                RecG1.Fields("DB001073").Value = RecG1Com.Fields("DB001073").Value
                RecG1.Fields("DB001074").Value = RecG1Com.Fields("DB001074").Value
                RecG1.Fields("DB001075").Value = RecG1Com.Fields("DB001075").Value
                RecG1.Fields("DB001076").Value = RecG1Com.Fields("DB001076").Value
                RecG1.Fields("DB001077").Value = RecG1Com.Fields("DB001077").Value
                RecG1.Fields("DB001078").Value = RecG1Com.Fields("DB001078").Value
                RecG1.Fields("DB001079").Value = RecG1Com.Fields("DB001079").Value
                RecG1.Fields("DB001080").Value = RecG1Com.Fields("DB001080").Value
                RecG1.Fields("DB001081").Value = RecG1Com.Fields("DB001081").Value
                RecG1.Fields("DB001082").Value = RecG1Com.Fields("DB001082").Value
                ' From DB001101 to DB001121 the listed names form a contiguous run.
                RecG1.Fields("DB001101").Value = RecG1Com.Fields("DB001101").Value
                RecG1.Fields("DB001102").Value = RecG1Com.Fields("DB001102").Value
                RecG1.Fields("DB001103").Value = RecG1Com.Fields("DB001103").Value
                RecG1.Fields("DB001104").Value = RecG1Com.Fields("DB001104").Value
                RecG1.Fields("DB001105").Value = RecG1Com.Fields("DB001105").Value
                RecG1.Fields("DB001106").Value = RecG1Com.Fields("DB001106").Value
                RecG1.Fields("DB001107").Value = RecG1Com.Fields("DB001107").Value
                RecG1.Fields("DB001108").Value = RecG1Com.Fields("DB001108").Value
                RecG1.Fields("DB001109").Value = RecG1Com.Fields("DB001109").Value
                RecG1.Fields("DB001110").Value = RecG1Com.Fields("DB001110").Value
                RecG1.Fields("DB001111").Value = RecG1Com.Fields("DB001111").Value
                RecG1.Fields("DB001112").Value = RecG1Com.Fields("DB001112").Value
                RecG1.Fields("DB001113").Value = RecG1Com.Fields("DB001113").Value
                RecG1.Fields("DB001114").Value = RecG1Com.Fields("DB001114").Value
                RecG1.Fields("DB001115").Value = RecG1Com.Fields("DB001115").Value
                RecG1.Fields("DB001116").Value = RecG1Com.Fields("DB001116").Value
                RecG1.Fields("DB001117").Value = RecG1Com.Fields("DB001117").Value
                RecG1.Fields("DB001118").Value = RecG1Com.Fields("DB001118").Value
                RecG1.Fields("DB001119").Value = RecG1Com.Fields("DB001119").Value
                RecG1.Fields("DB001120").Value = RecG1Com.Fields("DB001120").Value
                RecG1.Fields("DB001121").Value = RecG1Com.Fields("DB001121").Value
                RecG1.Fields("DB001141").Value = RecG1Com.Fields("DB001141").Value
                RecG1.Fields("DB001142").Value = RecG1Com.Fields("DB001142").Value
                RecG1.Fields("DB001143").Value = RecG1Com.Fields("DB001143").Value
                RecG1.Fields("DB001144").Value = RecG1Com.Fields("DB001144").Value
                RecG1.Fields("DB001145").Value = RecG1Com.Fields("DB001145").Value
                RecG1.Fields("DB001146").Value = RecG1Com.Fields("DB001146").Value
                RecG1.Fields("DB001147").Value = RecG1Com.Fields("DB001147").Value
                RecG1.Fields("DB001148").Value = RecG1Com.Fields("DB001148").Value
                RecG1.Fields("DB001149").Value = RecG1Com.Fields("DB001149").Value
                RecG1.Fields("DB001150").Value = RecG1Com.Fields("DB001150").Value
                RecG1.Fields("DB001151").Value = RecG1Com.Fields("DB001151").Value
                RecG1.Fields("DB001152").Value = RecG1Com.Fields("DB001152").Value
                RecG1.Fields("DB001153").Value = RecG1Com.Fields("DB001153").Value
                RecG1.Fields("DB001161").Value = RecG1Com.Fields("DB001161").Value
                RecG1.Fields("DB001162").Value = RecG1Com.Fields("DB001162").Value
                RecG1.Fields("DB001163").Value = RecG1Com.Fields("DB001163").Value
                RecG1.Fields("DB001164").Value = RecG1Com.Fields("DB001164").Value
                RecG1.Fields("DB001166").Value = RecG1Com.Fields("DB001166").Value
                RecG1.Fields("DB001171").Value = RecG1Com.Fields("DB001171").Value
                RecG1.Fields("DB001172").Value = RecG1Com.Fields("DB001172").Value
                RecG1.Fields("DB001173").Value = RecG1Com.Fields("DB001173").Value
                RecG1.Fields("DB001174").Value = RecG1Com.Fields("DB001174").Value
                RecG1.Fields("DB001175").Value = RecG1Com.Fields("DB001175").Value
                RecG1.Fields("DB001184").Value = RecG1Com.Fields("DB001184").Value
                RecG1.Fields("DB001186").Value = RecG1Com.Fields("DB001186").Value
                RecG1.Fields("DB001191").Value = RecG1Com.Fields("DB001191").Value
                RecG1.Fields("DB001192").Value = RecG1Com.Fields("DB001192").Value
                ' Each G1 row is stored immediately, as for H, so rows already written stay if a
                ' later assignment fails.
                RecG1.Update()
                RecG1Com.MoveNext()
            Loop
            ' Closed before the next declaration so the recordset can be reopened with the next
            ' PROGRESSIVO filter.
            RecG1Com.Close()
            ' The G1 target is closed before G2 opens. H is handled the same way, so at most one
            ' child table's pair of recordsets is open at a time.
            RecG1.Close()

            ' Opened unfiltered for appending only, like the H and G1 targets.
            RecG2.Open("SELECT * FROM G2", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            ' Same rule as for H and G1: rows are looked up by the old number and written under
            ' ProgressivoCom.
            RecG2Com.Open("SELECT * FROM G2 WHERE ID=" & IDcom & " AND PROGRESSIVO=" & RecD.Fields("PROGRESSIVO").Value & "", Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            ' A declaration with no G2 rows skips this loop and still receives its counter
            ' increment below.
            Do While Not RecG2Com.EOF
                ' One G2 row is added for each source G2 row.
                RecG2.AddNew()
                RecG2.Fields("ID").Value = IDcomAziendaPresente
                RecG2.Fields("PROGRESSIVO").Value = ProgressivoCom
                ' CodiceAz is taken from the parent D row, as for H and G1.
                RecG2.Fields("CodiceAz").Value = RecD.Fields("CodiceAz").Value
                ' CF and MODULO come from the G2 row itself, as they do for H and G1.
                RecG2.Fields("CF").Value = RecG2Com.Fields("CF").Value
                RecG2.Fields("MODULO").Value = RecG2Com.Fields("MODULO").Value
                ' Only the G2 columns named here, through Annotazioni, are copied. Any other G2
                ' column is left unset on the new row.
                RecG2.Fields("DB001201").Value = RecG2Com.Fields("DB001201").Value
                ' Like the G1 list, the G2 list moves in ascending name order with gaps, here
                ' jumping from DB001205 to DB001221.
                RecG2.Fields("DB001202").Value = RecG2Com.Fields("DB001202").Value
                RecG2.Fields("DB001203").Value = RecG2Com.Fields("DB001203").Value
                RecG2.Fields("DB001204").Value = RecG2Com.Fields("DB001204").Value
                RecG2.Fields("DB001205").Value = RecG2Com.Fields("DB001205").Value
                RecG2.Fields("DB001221").Value = RecG2Com.Fields("DB001221").Value
                RecG2.Fields("DB001222").Value = RecG2Com.Fields("DB001222").Value
                RecG2.Fields("DB001223").Value = RecG2Com.Fields("DB001223").Value
                RecG2.Fields("DB001241").Value = RecG2Com.Fields("DB001241").Value
                RecG2.Fields("DB001242").Value = RecG2Com.Fields("DB001242").Value
                RecG2.Fields("DB001243").Value = RecG2Com.Fields("DB001243").Value
                RecG2.Fields("DB001244").Value = RecG2Com.Fields("DB001244").Value
                RecG2.Fields("DB001245").Value = RecG2Com.Fields("DB001245").Value
                RecG2.Fields("DB001246").Value = RecG2Com.Fields("DB001246").Value
                RecG2.Fields("DB001261").Value = RecG2Com.Fields("DB001261").Value
                RecG2.Fields("DB001262").Value = RecG2Com.Fields("DB001262").Value
                RecG2.Fields("DB001263").Value = RecG2Com.Fields("DB001263").Value
                RecG2.Fields("DB001264").Value = RecG2Com.Fields("DB001264").Value
                ' This group runs from DB001301 to DB001305 and then resumes at DB001308.
                RecG2.Fields("DB001301").Value = RecG2Com.Fields("DB001301").Value
                RecG2.Fields("DB001302").Value = RecG2Com.Fields("DB001302").Value
                RecG2.Fields("DB001303").Value = RecG2Com.Fields("DB001303").Value
                RecG2.Fields("DB001304").Value = RecG2Com.Fields("DB001304").Value
                RecG2.Fields("DB001305").Value = RecG2Com.Fields("DB001305").Value
                RecG2.Fields("DB001308").Value = RecG2Com.Fields("DB001308").Value
                RecG2.Fields("DB001309").Value = RecG2Com.Fields("DB001309").Value
                RecG2.Fields("DB001310").Value = RecG2Com.Fields("DB001310").Value
                RecG2.Fields("DB001311").Value = RecG2Com.Fields("DB001311").Value
                RecG2.Fields("DB001312").Value = RecG2Com.Fields("DB001312").Value
                RecG2.Fields("DB001313").Value = RecG2Com.Fields("DB001313").Value
                RecG2.Fields("DB001314").Value = RecG2Com.Fields("DB001314").Value
                RecG2.Fields("DB001315").Value = RecG2Com.Fields("DB001315").Value
                RecG2.Fields("DB001316").Value = RecG2Com.Fields("DB001316").Value
                RecG2.Fields("DB001317").Value = RecG2Com.Fields("DB001317").Value
                RecG2.Fields("DB001323").Value = RecG2Com.Fields("DB001323").Value
                RecG2.Fields("DB001324").Value = RecG2Com.Fields("DB001324").Value
                RecG2.Fields("DB001326").Value = RecG2Com.Fields("DB001326").Value
                RecG2.Fields("DB001327").Value = RecG2Com.Fields("DB001327").Value
                RecG2.Fields("DB001328").Value = RecG2Com.Fields("DB001328").Value
                RecG2.Fields("DB001329").Value = RecG2Com.Fields("DB001329").Value
                RecG2.Fields("DB001330").Value = RecG2Com.Fields("DB001330").Value
                RecG2.Fields("DB001331").Value = RecG2Com.Fields("DB001331").Value
                ' DB001401 to DB001413 is a contiguous run.
                RecG2.Fields("DB001401").Value = RecG2Com.Fields("DB001401").Value
                RecG2.Fields("DB001402").Value = RecG2Com.Fields("DB001402").Value
                RecG2.Fields("DB001403").Value = RecG2Com.Fields("DB001403").Value
                RecG2.Fields("DB001404").Value = RecG2Com.Fields("DB001404").Value
                RecG2.Fields("DB001405").Value = RecG2Com.Fields("DB001405").Value
                RecG2.Fields("DB001406").Value = RecG2Com.Fields("DB001406").Value
                RecG2.Fields("DB001407").Value = RecG2Com.Fields("DB001407").Value
                RecG2.Fields("DB001408").Value = RecG2Com.Fields("DB001408").Value
                RecG2.Fields("DB001409").Value = RecG2Com.Fields("DB001409").Value
                RecG2.Fields("DB001410").Value = RecG2Com.Fields("DB001410").Value
                RecG2.Fields("DB001411").Value = RecG2Com.Fields("DB001411").Value
                RecG2.Fields("DB001412").Value = RecG2Com.Fields("DB001412").Value
                RecG2.Fields("DB001413").Value = RecG2Com.Fields("DB001413").Value
                ' From here on, the DB8 columns come in groups that share a three-digit middle,
                ' from 801 to 809. Group 801 lists 001, 004 and 005. Groups 802 to 809 each list
                ' 001, 004, 005, 006, A07, B07 and 008. Group 810 lists only 001.
                RecG2.Fields("DB801001").Value = RecG2Com.Fields("DB801001").Value
                RecG2.Fields("DB801004").Value = RecG2Com.Fields("DB801004").Value
                RecG2.Fields("DB801005").Value = RecG2Com.Fields("DB801005").Value
                RecG2.Fields("DB802001").Value = RecG2Com.Fields("DB802001").Value
                RecG2.Fields("DB802004").Value = RecG2Com.Fields("DB802004").Value
                RecG2.Fields("DB802005").Value = RecG2Com.Fields("DB802005").Value
                RecG2.Fields("DB802006").Value = RecG2Com.Fields("DB802006").Value
                ' The A07 and B07 pair takes the place of a single 07 column, and both halves are
                ' copied.
                RecG2.Fields("DB802A07").Value = RecG2Com.Fields("DB802A07").Value
                RecG2.Fields("DB802B07").Value = RecG2Com.Fields("DB802B07").Value
                RecG2.Fields("DB802008").Value = RecG2Com.Fields("DB802008").Value
                RecG2.Fields("DB803001").Value = RecG2Com.Fields("DB803001").Value
                RecG2.Fields("DB803004").Value = RecG2Com.Fields("DB803004").Value
                RecG2.Fields("DB803005").Value = RecG2Com.Fields("DB803005").Value
                RecG2.Fields("DB803006").Value = RecG2Com.Fields("DB803006").Value
                RecG2.Fields("DB803A07").Value = RecG2Com.Fields("DB803A07").Value
                RecG2.Fields("DB803B07").Value = RecG2Com.Fields("DB803B07").Value
                RecG2.Fields("DB803008").Value = RecG2Com.Fields("DB803008").Value
                RecG2.Fields("DB804001").Value = RecG2Com.Fields("DB804001").Value
                RecG2.Fields("DB804004").Value = RecG2Com.Fields("DB804004").Value
                RecG2.Fields("DB804005").Value = RecG2Com.Fields("DB804005").Value
                RecG2.Fields("DB804006").Value = RecG2Com.Fields("DB804006").Value
                RecG2.Fields("DB804A07").Value = RecG2Com.Fields("DB804A07").Value
                RecG2.Fields("DB804B07").Value = RecG2Com.Fields("DB804B07").Value
                RecG2.Fields("DB804008").Value = RecG2Com.Fields("DB804008").Value
                RecG2.Fields("DB805001").Value = RecG2Com.Fields("DB805001").Value
                RecG2.Fields("DB805004").Value = RecG2Com.Fields("DB805004").Value
                RecG2.Fields("DB805005").Value = RecG2Com.Fields("DB805005").Value
                RecG2.Fields("DB805006").Value = RecG2Com.Fields("DB805006").Value
                RecG2.Fields("DB805A07").Value = RecG2Com.Fields("DB805A07").Value
                RecG2.Fields("DB805B07").Value = RecG2Com.Fields("DB805B07").Value
                RecG2.Fields("DB805008").Value = RecG2Com.Fields("DB805008").Value
                RecG2.Fields("DB806001").Value = RecG2Com.Fields("DB806001").Value
                RecG2.Fields("DB806004").Value = RecG2Com.Fields("DB806004").Value
                RecG2.Fields("DB806005").Value = RecG2Com.Fields("DB806005").Value
                RecG2.Fields("DB806006").Value = RecG2Com.Fields("DB806006").Value
                RecG2.Fields("DB806A07").Value = RecG2Com.Fields("DB806A07").Value
                RecG2.Fields("DB806B07").Value = RecG2Com.Fields("DB806B07").Value
                RecG2.Fields("DB806008").Value = RecG2Com.Fields("DB806008").Value
                RecG2.Fields("DB807001").Value = RecG2Com.Fields("DB807001").Value
                RecG2.Fields("DB807004").Value = RecG2Com.Fields("DB807004").Value
                RecG2.Fields("DB807005").Value = RecG2Com.Fields("DB807005").Value
                RecG2.Fields("DB807006").Value = RecG2Com.Fields("DB807006").Value
                RecG2.Fields("DB807A07").Value = RecG2Com.Fields("DB807A07").Value
                RecG2.Fields("DB807B07").Value = RecG2Com.Fields("DB807B07").Value
                RecG2.Fields("DB807008").Value = RecG2Com.Fields("DB807008").Value
                RecG2.Fields("DB808001").Value = RecG2Com.Fields("DB808001").Value
                RecG2.Fields("DB808004").Value = RecG2Com.Fields("DB808004").Value
                RecG2.Fields("DB808005").Value = RecG2Com.Fields("DB808005").Value
                RecG2.Fields("DB808006").Value = RecG2Com.Fields("DB808006").Value
                RecG2.Fields("DB808A07").Value = RecG2Com.Fields("DB808A07").Value
                RecG2.Fields("DB808B07").Value = RecG2Com.Fields("DB808B07").Value
                RecG2.Fields("DB808008").Value = RecG2Com.Fields("DB808008").Value
                RecG2.Fields("DB809001").Value = RecG2Com.Fields("DB809001").Value
                RecG2.Fields("DB809004").Value = RecG2Com.Fields("DB809004").Value
                RecG2.Fields("DB809005").Value = RecG2Com.Fields("DB809005").Value
                RecG2.Fields("DB809006").Value = RecG2Com.Fields("DB809006").Value
                RecG2.Fields("DB809A07").Value = RecG2Com.Fields("DB809A07").Value
                RecG2.Fields("DB809B07").Value = RecG2Com.Fields("DB809B07").Value
                RecG2.Fields("DB809008").Value = RecG2Com.Fields("DB809008").Value
                RecG2.Fields("DB810001").Value = RecG2Com.Fields("DB810001").Value
                ' The DC001 run is contiguous from 001 to 040, except that position 19 is split
                ' into A19 and B19.
                RecG2.Fields("DC001001").Value = RecG2Com.Fields("DC001001").Value
                RecG2.Fields("DC001002").Value = RecG2Com.Fields("DC001002").Value
                RecG2.Fields("DC001003").Value = RecG2Com.Fields("DC001003").Value
                RecG2.Fields("DC001004").Value = RecG2Com.Fields("DC001004").Value
                RecG2.Fields("DC001005").Value = RecG2Com.Fields("DC001005").Value
                RecG2.Fields("DC001006").Value = RecG2Com.Fields("DC001006").Value
                RecG2.Fields("DC001007").Value = RecG2Com.Fields("DC001007").Value
                RecG2.Fields("DC001008").Value = RecG2Com.Fields("DC001008").Value
                RecG2.Fields("DC001009").Value = RecG2Com.Fields("DC001009").Value
                RecG2.Fields("DC001010").Value = RecG2Com.Fields("DC001010").Value
                RecG2.Fields("DC001011").Value = RecG2Com.Fields("DC001011").Value
                RecG2.Fields("DC001012").Value = RecG2Com.Fields("DC001012").Value
                RecG2.Fields("DC001013").Value = RecG2Com.Fields("DC001013").Value
                RecG2.Fields("DC001014").Value = RecG2Com.Fields("DC001014").Value
                RecG2.Fields("DC001015").Value = RecG2Com.Fields("DC001015").Value
                RecG2.Fields("DC001016").Value = RecG2Com.Fields("DC001016").Value
                RecG2.Fields("DC001017").Value = RecG2Com.Fields("DC001017").Value
                RecG2.Fields("DC001018").Value = RecG2Com.Fields("DC001018").Value
                RecG2.Fields("DC001A19").Value = RecG2Com.Fields("DC001A19").Value
                RecG2.Fields("DC001B19").Value = RecG2Com.Fields("DC001B19").Value
                RecG2.Fields("DC001020").Value = RecG2Com.Fields("DC001020").Value
                RecG2.Fields("DC001021").Value = RecG2Com.Fields("DC001021").Value
                RecG2.Fields("DC001022").Value = RecG2Com.Fields("DC001022").Value
                RecG2.Fields("DC001023").Value = RecG2Com.Fields("DC001023").Value
                RecG2.Fields("DC001024").Value = RecG2Com.Fields("DC001024").Value
                RecG2.Fields("DC001025").Value = RecG2Com.Fields("DC001025").Value
                RecG2.Fields("DC001026").Value = RecG2Com.Fields("DC001026").Value
                RecG2.Fields("DC001027").Value = RecG2Com.Fields("DC001027").Value
                RecG2.Fields("DC001028").Value = RecG2Com.Fields("DC001028").Value
                RecG2.Fields("DC001029").Value = RecG2Com.Fields("DC001029").Value
                RecG2.Fields("DC001030").Value = RecG2Com.Fields("DC001030").Value
                RecG2.Fields("DC001031").Value = RecG2Com.Fields("DC001031").Value
                RecG2.Fields("DC001032").Value = RecG2Com.Fields("DC001032").Value
                RecG2.Fields("DC001033").Value = RecG2Com.Fields("DC001033").Value
                RecG2.Fields("DC001034").Value = RecG2Com.Fields("DC001034").Value
                RecG2.Fields("DC001035").Value = RecG2Com.Fields("DC001035").Value
                RecG2.Fields("DC001036").Value = RecG2Com.Fields("DC001036").Value
                RecG2.Fields("DC001037").Value = RecG2Com.Fields("DC001037").Value
                RecG2.Fields("DC001038").Value = RecG2Com.Fields("DC001038").Value
                RecG2.Fields("DC001039").Value = RecG2Com.Fields("DC001039").Value
                RecG2.Fields("DC001040").Value = RecG2Com.Fields("DC001040").Value
                ' Annotazioni is the only column in the G2 list without a coded name, and it is
                ' copied like the others.
                RecG2.Fields("Annotazioni").Value = RecG2Com.Fields("Annotazioni").Value
                ' Each G2 row is stored immediately, as for H and G1.
                RecG2.Update()
                RecG2Com.MoveNext()
            Loop
            ' Closed before the next declaration so the recordset can be reopened with the next
            ' PROGRESSIVO filter.
            RecG2Com.Close()
            ' After this close none of the child pairs is open, so the next pass of the main loop
            ' can reopen all three.
            RecG2.Close()

            ' The counter moves on only after D, H, G1 and G2 have all been written for this
            ' declaration, so the four tables share one number per declaration. A declaration with
            ' no child rows still uses up a number.
            ProgressivoCom = ProgressivoCom + 1
            ' The counter was raised just above, so the next imported declaration, which arrives
            ' in ascending source order, receives the next number.
            RecD.MoveNext()
        Loop
        ' Both the source and the append recordset are closed before the imported model is
        ' deleted.
        RecD.Close()
        ' Rec is still open from the append phase, because it was reused for every declaration
        ' rather than reopened each time.
        Rec.Close()

        ' This runs last because every loop above reads its source rows from IDcom, and deleting
        ' earlier would leave nothing to copy. Nothing here is wrapped in a transaction. If a step
        ' above raises an error, the rows already added stay in the archive and this delete is
        ' never reached.
        EliminaModelloImportato(IDcom)

    End Sub

#End Region

End Class

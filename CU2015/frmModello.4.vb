' Saves the model shown on the form to the database through the shared ADO connection
' basModulo.Base. Salva first writes the header row in AB_FRONTESPIZIO and leaves its ID in lblID,
' then keeps the CT table in step with the lblCT flag. Next it replaces the D, G1, G2 and H rows
' for that ID: existing rows are deleted and each non-deleted row of the matching in-memory
' DataTable is appended again, with a progress bar advanced once per row. The header must be
' written first because every later step keys on the ID in lblID. Every table is stamped with
' basModulo.CodAnaAzienda.
Imports ChilkatDotNet4
Imports CU2015.DllModello
Imports CU2015.basFunzioni
Partial Public Class frmModello
    Inherits System.Windows.Forms.Form
#Region "Dichiarazione"

#Region "Salva"
    ''' <summary>
    ''' Expects dsD, dsG1, dsG2 and dsH to hold tables named D, G1, G2 and H whose column names
    ''' match the database tables, and lblID to hold either "0" for a model not yet stored or its
    ''' numeric ID. Columns are copied one assignment at a time, so a column added on either side
    ''' also needs its own line in the matching list below.
    ''' </summary>
    Private Sub Salva()
        ' Any runtime error jumps to errP, where the shared error handler chooses between resuming
        ' after the failing statement and ending the program.
        On Error GoTo errP
        ' One Recordset object is reused for every table: it is opened, filled and closed in turn,
        ' so each Close must come before the next Open.
        Dim rsModello As New ADODB.Recordset
        ' Maschi is only the row index for the four copy loops below.
        Dim Maschi As Integer

        Dim rowD, rowG1, rowG2, rowH As DataRow

        ' The form stays disabled for the whole save, so the user cannot edit the grids or start a
        ' second save while DoEvents lets the window repaint. Both the normal exit and errP enable
        ' it again.
        Cursor.Current = Cursors.WaitCursor
        Me.Enabled = False

        Dim strTipoImpegno As String

        ' The commitment type defaults to "1". Only the second option button switches it to "2",
        ' so any other state of the options saves "1".
        strTipoImpegno = "1"
        If optTIPO_IMPEGNO_2.Checked Then strTipoImpegno = "2"

        ' "0" in lblID marks a model never saved. In that case the whole table is opened only so
        ' that a new record can be appended.
        If lblID.Text = "0" Then
            rsModello.Open("SELECT * FROM AB_FRONTESPIZIO", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            rsModello.AddNew()
        Else
            ' CLng turns the label into a Long before it is joined into the SQL text. A
            ' non-numeric label therefore raises an error and goes to errP instead of reaching the
            ' query.
            rsModello.Open("SELECT * FROM AB_FRONTESPIZIO WHERE ID=" & CLng(lblID.Text) & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' If the stored row is not found, a new one is appended. lblID is not changed in that
            ' case, because the copy-back below runs only when the label reads "0".
            If rsModello.EOF Then
                rsModello.AddNew()
            End If
        End If

        ' These fields are rewritten on every save. The two protocol fields get fixed placeholder
        ' values and INVIATO is set to False, so each save marks the model as not sent.
        rsModello.Fields("CodiceAZ").Value = basModulo.CodAnaAzienda
        ' TIPOINVIO comes from the form's TipoModello. Each D row gets its own TIPOINVIO copied
        ' from its DataRow, and this method does not check the two against each other.
        rsModello.Fields("TIPOINVIO").Value = TipoModello
        rsModello.Fields("PROTOCOLLO_SOST_ANN").Value = "0"
        rsModello.Fields("PROTOCOLLO").Value = "000000"

        rsModello.Fields("NG").Value = lblNG.Text
        rsModello.Fields("NH").Value = lblNH.Text

        ' CT is stored as a Boolean. Only the exact text "X" counts as true, so an empty label or
        ' any other text saves False.
        If lblCT.Text = "X" Then
            rsModello.Fields("CT").Value = True
        Else
            rsModello.Fields("CT").Value = False
        End If

        rsModello.Fields("DATAIMPEGNO").Value = txtDATAIMPEGNO.Text
        ' IMPEGNO records whether a commitment date was typed. A box holding only spaces trims to
        ' "" and gives False, while any other text gives True.
        If Trim(txtDATAIMPEGNO.Text) = "" Then
            rsModello.Fields("IMPEGNO").Value = False
        Else
            rsModello.Fields("IMPEGNO").Value = True
        End If

        rsModello.Fields("INVIATO").Value = False
        rsModello.Fields("FIRMA").Value = chkFIRMA.Checked
        rsModello.Fields("DATAFIRMA").Value = txtDATAFIRMA.Text

        rsModello.Fields("FIRMASTINT").Value = txtFIRMASTINT.Text
        rsModello.Fields("FIRMAST").Value = txtFIRMAST.Text

        ' For a new model the ID field of the appended record is copied into lblID here, before
        ' Update. From this point every child-table write uses CLng(lblID.Text), so this label is
        ' the only link between the header and its rows.
        If lblID.Text = "0" Then
            lblID.Text = rsModello.Fields("ID").Value
        End If

        ' An existing creation date is kept when the label parses as a date. Otherwise the current
        ' date is formatted with ShortDate and converted back, which drops the time part: a save
        ' at 14:35 stores midnight of the same day.
        If IsDate(lblDATACREAZIONEMOD.Text) Then
            rsModello.Fields("DATACREAZIONEMOD").Value = CDate(lblDATACREAZIONEMOD.Text)
        Else
            rsModello.Fields("DATACREAZIONEMOD").Value = CDate(FormatDateTime(Now, DateFormat.ShortDate))
        End If

        rsModello.Fields("TIPO_IMPEGNO").Value = strTipoImpegno
        ' Update writes the header record. It must run before the child tables below, because all
        ' of them carry its ID.
        rsModello.Update()
        rsModello.Close()

        ' The progress panel is shown only for the child-table copies. Each table below resets the
        ' bar to its own row count.
        stbPanelLeftTempo.Visible = True
        pgbTempo.Visible = True

        ' The CT table follows the flag. With "X", the CT row for this ID is updated or created;
        ' with any other text, the CT row for this ID is deleted.
        If lblCT.Text = "X" Then

            rsModello.Open("SELECT * FROM CT WHERE ID=" & CLng(lblID.Text) & "", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' Opening by ID and appending only on EOF makes this an update-or-insert. ID is then
            ' written explicitly, so a newly appended row gets the header's ID.
            If rsModello.EOF Then rsModello.AddNew()
            rsModello.Fields("ID").Value = CLng(lblID.Text)
            rsModello.Fields("CodiceAZ").Value = basModulo.CodAnaAzienda
            rsModello.Fields("CELLULARE").Value = txtCELLULARE.Text
            rsModello.Fields("EMAIL").Value = txtEMAIL.Text
            rsModello.Fields("FISCONLINE").Value = chkFISCONLINE.Checked
            rsModello.Fields("CODSEDEENTRATEL").Value = txtCODSEDEENTRATEL.Text
            rsModello.Fields("INTCF").Value = txtINTCF.Text
            rsModello.Fields("INTCODSEDEENTRATEL").Value = txtINTCODSEDEENTRATEL.Text
            rsModello.Fields("INTCELLULARE").Value = txtINTCELLULARE.Text
            rsModello.Fields("INTEMAIL").Value = txtINTEMAIL.Text
            rsModello.Fields("FIRMASOSTITUTO").Value = chkFIRMASOSTITUTO.Checked
            rsModello.Update()
            rsModello.Close()
        Else
            ' With the flag off, a CT row left over from an earlier save with the flag on is
            ' removed.
            basModulo.Base.Execute("DELETE * FROM CT WHERE ID=" & CLng(lblID.Text) & "")
        End If

        ' The child tables are replaced rather than merged: all rows for this ID are deleted and
        ' then rewritten from the DataSet. lblID already holds the header ID here, so this check
        ' also passes for a newly created model, unless the ID read back was 0.
        If lblID.Text <> "0" Then
            basModulo.Base.Execute("DELETE * FROM D WHERE ID=" & CLng(lblID.Text) & "")
        End If

        ' D rows are written only when the grid rptcD shows at least one row. The delete above has
        ' already run, so an empty grid leaves no D rows for this ID. The G1, G2 and H sections
        ' have no such guard.
        If rptcD.RowCount > 0 Then
            ' The bar's maximum counts every DataRow, including deleted ones, and the loop
            ' advances the bar once per row whether or not that row is written. Example: 5 rows
            ' with 2 marked deleted give 3 inserts and 5 steps of the bar.
            pgbTempo.Maximum = dsD.Tables("D").Rows.Count
            pgbTempo.Value = pgbTempo.Minimum

            ' The whole table is opened only as a target for AddNew; no existing row is read from
            ' it.
            rsModello.Open("SELECT * FROM D", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' Rows are visited by index over the full Rows collection, deleted ones included, so
            ' the index order decides the insert order.
            For Maschi = 0 To dsD.Tables("D").Rows.Count() - 1
                rowD = dsD.Tables("D").Rows(Maschi)
                ' A row deleted in the grid stays in the DataTable with state Deleted until
                ' changes are accepted, and reading its current values through the indexer raises
                ' an error. Such rows are skipped, which drops them from the database.
                If rowD.RowState <> DataRowState.Deleted Then
                    rsModello.AddNew()
                    ' ID and CodiceAZ come from the header and the module, not from the DataRow,
                    ' so each row is attached to this model and company whatever the DataSet holds
                    ' in those columns.
                    rsModello.Fields("ID").Value = CLng(lblID.Text)
                    rsModello.Fields("CodiceAZ").Value = basModulo.CodAnaAzienda
                    ' The remaining fields are copied under identical names. A name missing on
                    ' either side raises an error; if the handler resumes, only that one
                    ' assignment is skipped and the row is still updated.
                    rsModello.Fields("PROGRESSIVO").Value = rowD("PROGRESSIVO")
                    rsModello.Fields("CF").Value = rowD("CF")
                    rsModello.Fields("COGNOME").Value = rowD("COGNOME")
                    rsModello.Fields("NOME").Value = rowD("NOME")
                    rsModello.Fields("SESSO").Value = rowD("SESSO")
                    rsModello.Fields("DATANASCITA").Value = rowD("DATANASCITA")
                    rsModello.Fields("COMUNENASCITA").Value = rowD("COMUNENASCITA")
                    rsModello.Fields("PRNASCITA").Value = rowD("PRNASCITA")
                    rsModello.Fields("CATECORIEPARTICOLARI").Value = rowD("CATECORIEPARTICOLARI")
                    rsModello.Fields("EVENTIECCEZ").Value = rowD("EVENTIECCEZ")
                    rsModello.Fields("CASIDIESCLUSIONE").Value = rowD("CASIDIESCLUSIONE")
                    rsModello.Fields("COMUNE2014").Value = rowD("COMUNE2014")
                    rsModello.Fields("PR2014").Value = rowD("PR2014")
                    rsModello.Fields("CODICECOMUNE2014").Value = rowD("CODICECOMUNE2014")
                    rsModello.Fields("COMUNE2015").Value = rowD("COMUNE2015")
                    rsModello.Fields("PR2015").Value = rowD("PR2015")
                    rsModello.Fields("CODICECOMUNE2015").Value = rowD("CODICECOMUNE2015")
                    rsModello.Fields("RCF").Value = rowD("RCF")
                    rsModello.Fields("ECF").Value = rowD("ECF")
                    rsModello.Fields("ELOCALITA").Value = rowD("ELOCALITA")
                    rsModello.Fields("EINDIRIZZO").Value = rowD("EINDIRIZZO")
                    rsModello.Fields("ECODICESTATO").Value = rowD("ECODICESTATO")

                    rsModello.Fields("QUADROG").Value = rowD("QUADROG")
                    rsModello.Fields("QUADROH").Value = rowD("QUADROH")

                    rsModello.Fields("DatoAnomalo").Value = rowD("DatoAnomalo")
                    rsModello.Fields("ORDINEINTERNO").Value = rowD("ORDINEINTERNO")
                    rsModello.Fields("NMODULIG").Value = rowD("NMODULIG")
                    rsModello.Fields("NMODULIH").Value = rowD("NMODULIH")
                    rsModello.Fields("TIPOINVIO").Value = rowD("TIPOINVIO")
                    rsModello.Fields("PROTOCOLLO_SOST_ANN").Value = rowD("PROTOCOLLO_SOST_ANN")
                    rsModello.Fields("PROTOCOLLO").Value = rowD("PROTOCOLLO")
                    ' Update commits this row before the next AddNew starts another one.
                    rsModello.Update()
                End If

                pgbTempo.Value = pgbTempo.Value + 1

                ' DoEvents lets the progress bar repaint during a long copy. The form is disabled
                ' meanwhile, so input sent to it is ignored.
                Application.DoEvents()
            Next
            rsModello.Close()
        End If
        '***
        If lblID.Text <> "0" Then
            ' The first G table is replaced in the same way as D, but this runs whether or not the
            ' DataTable has rows. An empty table leaves Maximum at 0, and the loop body never
            ' runs.
            basModulo.Base.Execute("DELETE * FROM G1 WHERE ID=" & CLng(lblID.Text) & "")
        End If

        pgbTempo.Maximum = dsG1.Tables("G1").Rows.Count
        pgbTempo.Value = pgbTempo.Minimum

        rsModello.Open("SELECT * FROM G1", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        For Maschi = 0 To dsG1.Tables("G1").Rows.Count() - 1
            rowG1 = dsG1.Tables("G1").Rows(Maschi)
            If rowG1.RowState <> DataRowState.Deleted Then
                rsModello.AddNew()
                rsModello.Fields("ID").Value = CLng(lblID.Text)
                rsModello.Fields("CodiceAZ").Value = basModulo.CodAnaAzienda
                rsModello.Fields("PROGRESSIVO").Value = rowG1("PROGRESSIVO")
                rsModello.Fields("CF").Value = rowG1("CF")
                rsModello.Fields("MODULO").Value = rowG1("MODULO")
                ' The DB001 codes are not contiguous, and only the codes listed here are copied. A
                ' column present in the DataTable but missing from this list is not saved.
                rsModello.Fields("DB001001").Value = rowG1("DB001001")
                rsModello.Fields("DB001002").Value = rowG1("DB001002")
                rsModello.Fields("DB001003").Value = rowG1("DB001003")
                rsModello.Fields("DB001004").Value = rowG1("DB001004")
                rsModello.Fields("DB001005").Value = rowG1("DB001005")
                rsModello.Fields("DB001006").Value = rowG1("DB001006")
                rsModello.Fields("DB001007").Value = rowG1("DB001007")
                rsModello.Fields("DB001008").Value = rowG1("DB001008")
                rsModello.Fields("DB001009").Value = rowG1("DB001009")
                rsModello.Fields("DB001010").Value = rowG1("DB001010")
                rsModello.Fields("DB001011").Value = rowG1("DB001011")
                rsModello.Fields("DB001012").Value = rowG1("DB001012")
                rsModello.Fields("DB001016").Value = rowG1("DB001016")
                rsModello.Fields("DB001017").Value = rowG1("DB001017")
                rsModello.Fields("DB001019").Value = rowG1("DB001019")
                rsModello.Fields("DB001020").Value = rowG1("DB001020")
                rsModello.Fields("DB001021").Value = rowG1("DB001021")
                rsModello.Fields("DB001023").Value = rowG1("DB001023")
                rsModello.Fields("DB001024").Value = rowG1("DB001024")
                rsModello.Fields("DB001031").Value = rowG1("DB001031")
                rsModello.Fields("DB001032").Value = rowG1("DB001032")
                rsModello.Fields("DB001033").Value = rowG1("DB001033")
                rsModello.Fields("DB001034").Value = rowG1("DB001034")
                rsModello.Fields("DB001035").Value = rowG1("DB001035")
                rsModello.Fields("DB001036").Value = rowG1("DB001036")
                rsModello.Fields("DB001037").Value = rowG1("DB001037")
                rsModello.Fields("DB001038").Value = rowG1("DB001038")
                rsModello.Fields("DB001051").Value = rowG1("DB001051")
                rsModello.Fields("DB001052").Value = rowG1("DB001052")
                rsModello.Fields("DB001053").Value = rowG1("DB001053")
                rsModello.Fields("DB001054").Value = rowG1("DB001054")
                rsModello.Fields("DB001055").Value = rowG1("DB001055")
                rsModello.Fields("DB001056").Value = rowG1("DB001056")
                rsModello.Fields("DB001057").Value = rowG1("DB001057")
                rsModello.Fields("DB001058").Value = rowG1("DB001058")
                rsModello.Fields("DB001061").Value = rowG1("DB001061")
                rsModello.Fields("DB001062").Value = rowG1("DB001062")
                rsModello.Fields("DB001063").Value = rowG1("DB001063")
                rsModello.Fields("DB001064").Value = rowG1("DB001064")
                rsModello.Fields("DB001065").Value = rowG1("DB001065")
                rsModello.Fields("DB001066").Value = rowG1("DB001066")
                rsModello.Fields("DB001067").Value = rowG1("DB001067")
                rsModello.Fields("DB001068").Value = rowG1("DB001068")
                rsModello.Fields("DB001071").Value = rowG1("DB001071")
                rsModello.Fields("DB001072").Value = rowG1("DB001072")
                rsModello.Fields("DB001073").Value = rowG1("DB001073")
                rsModello.Fields("DB001074").Value = rowG1("DB001074")
                rsModello.Fields("DB001075").Value = rowG1("DB001075")
                rsModello.Fields("DB001076").Value = rowG1("DB001076")
                rsModello.Fields("DB001077").Value = rowG1("DB001077")
                rsModello.Fields("DB001078").Value = rowG1("DB001078")
                rsModello.Fields("DB001079").Value = rowG1("DB001079")
                rsModello.Fields("DB001080").Value = rowG1("DB001080")
                rsModello.Fields("DB001081").Value = rowG1("DB001081")
                rsModello.Fields("DB001082").Value = rowG1("DB001082")
                rsModello.Fields("DB001101").Value = rowG1("DB001101")
                rsModello.Fields("DB001102").Value = rowG1("DB001102")
                rsModello.Fields("DB001103").Value = rowG1("DB001103")
                rsModello.Fields("DB001104").Value = rowG1("DB001104")
                rsModello.Fields("DB001105").Value = rowG1("DB001105")
                rsModello.Fields("DB001106").Value = rowG1("DB001106")
                rsModello.Fields("DB001107").Value = rowG1("DB001107")
                rsModello.Fields("DB001108").Value = rowG1("DB001108")
                rsModello.Fields("DB001109").Value = rowG1("DB001109")
                rsModello.Fields("DB001110").Value = rowG1("DB001110")
                rsModello.Fields("DB001111").Value = rowG1("DB001111")
                rsModello.Fields("DB001112").Value = rowG1("DB001112")
                rsModello.Fields("DB001113").Value = rowG1("DB001113")
                rsModello.Fields("DB001114").Value = rowG1("DB001114")
                rsModello.Fields("DB001115").Value = rowG1("DB001115")
                rsModello.Fields("DB001116").Value = rowG1("DB001116")
                rsModello.Fields("DB001117").Value = rowG1("DB001117")
                rsModello.Fields("DB001118").Value = rowG1("DB001118")
                rsModello.Fields("DB001119").Value = rowG1("DB001119")
                rsModello.Fields("DB001120").Value = rowG1("DB001120")
                rsModello.Fields("DB001121").Value = rowG1("DB001121")
                rsModello.Fields("DB001141").Value = rowG1("DB001141")
                rsModello.Fields("DB001142").Value = rowG1("DB001142")
                rsModello.Fields("DB001143").Value = rowG1("DB001143")
                rsModello.Fields("DB001144").Value = rowG1("DB001144")
                rsModello.Fields("DB001145").Value = rowG1("DB001145")
                rsModello.Fields("DB001146").Value = rowG1("DB001146")
                rsModello.Fields("DB001147").Value = rowG1("DB001147")
                rsModello.Fields("DB001148").Value = rowG1("DB001148")
                rsModello.Fields("DB001149").Value = rowG1("DB001149")
                rsModello.Fields("DB001150").Value = rowG1("DB001150")
                rsModello.Fields("DB001151").Value = rowG1("DB001151")
                rsModello.Fields("DB001152").Value = rowG1("DB001152")
                rsModello.Fields("DB001153").Value = rowG1("DB001153")
                rsModello.Fields("DB001161").Value = rowG1("DB001161")
                rsModello.Fields("DB001162").Value = rowG1("DB001162")
                rsModello.Fields("DB001163").Value = rowG1("DB001163")
                rsModello.Fields("DB001164").Value = rowG1("DB001164")
                rsModello.Fields("DB001166").Value = rowG1("DB001166")
                rsModello.Fields("DB001171").Value = rowG1("DB001171")
                rsModello.Fields("DB001172").Value = rowG1("DB001172")
                rsModello.Fields("DB001173").Value = rowG1("DB001173")
                rsModello.Fields("DB001174").Value = rowG1("DB001174")
                rsModello.Fields("DB001175").Value = rowG1("DB001175")
                rsModello.Fields("DB001184").Value = rowG1("DB001184")
                rsModello.Fields("DB001186").Value = rowG1("DB001186")
                rsModello.Fields("DB001191").Value = rowG1("DB001191")
                rsModello.Fields("DB001192").Value = rowG1("DB001192")
                rsModello.Update()
            End If

            pgbTempo.Value = pgbTempo.Value + 1

            Application.DoEvents()
        Next
        rsModello.Close()
        '***
        If lblID.Text <> "0" Then
            ' G2 follows the same delete-and-reinsert steps. Its column list is the longest and
            ' spans the DB001, DB8 and DC001 code groups.
            basModulo.Base.Execute("DELETE * FROM G2 WHERE ID=" & CLng(lblID.Text) & "")
        End If

        pgbTempo.Maximum = dsG2.Tables("G2").Rows.Count
        pgbTempo.Value = pgbTempo.Minimum

        rsModello.Open("SELECT * FROM G2", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        For Maschi = 0 To dsG2.Tables("G2").Rows.Count() - 1
            rowG2 = dsG2.Tables("G2").Rows(Maschi)
            ' As in the other loops, deleted rows are skipped, and each written row gets ID and
            ' CodiceAZ from the header and the module.
            If rowG2.RowState <> DataRowState.Deleted Then
                rsModello.AddNew()
                rsModello.Fields("ID").Value = CLng(lblID.Text)
                rsModello.Fields("CodiceAZ").Value = basModulo.CodAnaAzienda
                rsModello.Fields("PROGRESSIVO").Value = rowG2("PROGRESSIVO")
                rsModello.Fields("CF").Value = rowG2("CF")
                rsModello.Fields("MODULO").Value = rowG2("MODULO")
                rsModello.Fields("DB001201").Value = rowG2("DB001201")
                rsModello.Fields("DB001202").Value = rowG2("DB001202")
                rsModello.Fields("DB001203").Value = rowG2("DB001203")
                rsModello.Fields("DB001204").Value = rowG2("DB001204")
                rsModello.Fields("DB001205").Value = rowG2("DB001205")
                rsModello.Fields("DB001221").Value = rowG2("DB001221")
                rsModello.Fields("DB001222").Value = rowG2("DB001222")
                rsModello.Fields("DB001223").Value = rowG2("DB001223")
                rsModello.Fields("DB001241").Value = rowG2("DB001241")
                rsModello.Fields("DB001242").Value = rowG2("DB001242")
                rsModello.Fields("DB001243").Value = rowG2("DB001243")
                rsModello.Fields("DB001244").Value = rowG2("DB001244")
                rsModello.Fields("DB001245").Value = rowG2("DB001245")
                rsModello.Fields("DB001246").Value = rowG2("DB001246")
                rsModello.Fields("DB001261").Value = rowG2("DB001261")
                rsModello.Fields("DB001262").Value = rowG2("DB001262")
                rsModello.Fields("DB001263").Value = rowG2("DB001263")
                rsModello.Fields("DB001264").Value = rowG2("DB001264")
                'G/2, Sez. VIII
                rsModello.Fields("DB001301").Value = rowG2("DB001301")
                rsModello.Fields("DB001302").Value = rowG2("DB001302")
                rsModello.Fields("DB001303").Value = rowG2("DB001303")
                rsModello.Fields("DB001304").Value = rowG2("DB001304")
                rsModello.Fields("DB001305").Value = rowG2("DB001305")
                rsModello.Fields("DB001308").Value = rowG2("DB001308")
                rsModello.Fields("DB001309").Value = rowG2("DB001309")
                rsModello.Fields("DB001310").Value = rowG2("DB001310")
                rsModello.Fields("DB001311").Value = rowG2("DB001311")
                rsModello.Fields("DB001312").Value = rowG2("DB001312")
                rsModello.Fields("DB001313").Value = rowG2("DB001313")
                rsModello.Fields("DB001314").Value = rowG2("DB001314")
                rsModello.Fields("DB001315").Value = rowG2("DB001315")
                rsModello.Fields("DB001316").Value = rowG2("DB001316")
                rsModello.Fields("DB001317").Value = rowG2("DB001317")

                '---
                rsModello.Fields("DB001323").Value = rowG2("DB001323")
                rsModello.Fields("DB001324").Value = rowG2("DB001324")
                rsModello.Fields("DB001326").Value = rowG2("DB001326")
                rsModello.Fields("DB001327").Value = rowG2("DB001327")
                rsModello.Fields("DB001328").Value = rowG2("DB001328")
                rsModello.Fields("DB001329").Value = rowG2("DB001329")
                rsModello.Fields("DB001330").Value = rowG2("DB001330")
                rsModello.Fields("DB001331").Value = rowG2("DB001331")
                rsModello.Fields("DB001401").Value = rowG2("DB001401")
                rsModello.Fields("DB001402").Value = rowG2("DB001402")
                rsModello.Fields("DB001403").Value = rowG2("DB001403")
                rsModello.Fields("DB001404").Value = rowG2("DB001404")
                rsModello.Fields("DB001405").Value = rowG2("DB001405")
                rsModello.Fields("DB001406").Value = rowG2("DB001406")
                rsModello.Fields("DB001407").Value = rowG2("DB001407")
                rsModello.Fields("DB001408").Value = rowG2("DB001408")
                rsModello.Fields("DB001409").Value = rowG2("DB001409")
                rsModello.Fields("DB001410").Value = rowG2("DB001410")
                rsModello.Fields("DB001411").Value = rowG2("DB001411")
                rsModello.Fields("DB001412").Value = rowG2("DB001412")
                rsModello.Fields("DB001413").Value = rowG2("DB001413")
                ' The DB8 codes repeat one pattern per group. Groups 802 to 809 each copy 001,
                ' 004, 005, 006, A07, B07 and 008, while 801 copies only 001, 004 and 005, and 810
                ' only 001. A group added to the table needs its own block here.
                rsModello.Fields("DB801001").Value = rowG2("DB801001")
                rsModello.Fields("DB801004").Value = rowG2("DB801004")
                rsModello.Fields("DB801005").Value = rowG2("DB801005")
                rsModello.Fields("DB802001").Value = rowG2("DB802001")
                rsModello.Fields("DB802004").Value = rowG2("DB802004")
                rsModello.Fields("DB802005").Value = rowG2("DB802005")
                rsModello.Fields("DB802006").Value = rowG2("DB802006")
                rsModello.Fields("DB802A07").Value = rowG2("DB802A07")
                rsModello.Fields("DB802B07").Value = rowG2("DB802B07")
                rsModello.Fields("DB802008").Value = rowG2("DB802008")
                rsModello.Fields("DB803001").Value = rowG2("DB803001")
                rsModello.Fields("DB803004").Value = rowG2("DB803004")
                rsModello.Fields("DB803005").Value = rowG2("DB803005")
                rsModello.Fields("DB803006").Value = rowG2("DB803006")
                rsModello.Fields("DB803A07").Value = rowG2("DB803A07")
                rsModello.Fields("DB803B07").Value = rowG2("DB803B07")
                rsModello.Fields("DB803008").Value = rowG2("DB803008")
                rsModello.Fields("DB804001").Value = rowG2("DB804001")
                rsModello.Fields("DB804004").Value = rowG2("DB804004")
                rsModello.Fields("DB804005").Value = rowG2("DB804005")
                rsModello.Fields("DB804006").Value = rowG2("DB804006")
                rsModello.Fields("DB804A07").Value = rowG2("DB804A07")
                rsModello.Fields("DB804B07").Value = rowG2("DB804B07")
                rsModello.Fields("DB804008").Value = rowG2("DB804008")
                rsModello.Fields("DB805001").Value = rowG2("DB805001")
                rsModello.Fields("DB805004").Value = rowG2("DB805004")
                rsModello.Fields("DB805005").Value = rowG2("DB805005")
                rsModello.Fields("DB805006").Value = rowG2("DB805006")
                rsModello.Fields("DB805A07").Value = rowG2("DB805A07")
                rsModello.Fields("DB805B07").Value = rowG2("DB805B07")
                rsModello.Fields("DB805008").Value = rowG2("DB805008")
                rsModello.Fields("DB806001").Value = rowG2("DB806001")
                rsModello.Fields("DB806004").Value = rowG2("DB806004")
                rsModello.Fields("DB806005").Value = rowG2("DB806005")
                rsModello.Fields("DB806006").Value = rowG2("DB806006")
                rsModello.Fields("DB806A07").Value = rowG2("DB806A07")
                rsModello.Fields("DB806B07").Value = rowG2("DB806B07")
                rsModello.Fields("DB806008").Value = rowG2("DB806008")
                rsModello.Fields("DB807001").Value = rowG2("DB807001")
                rsModello.Fields("DB807004").Value = rowG2("DB807004")
                rsModello.Fields("DB807005").Value = rowG2("DB807005")
                rsModello.Fields("DB807006").Value = rowG2("DB807006")
                rsModello.Fields("DB807A07").Value = rowG2("DB807A07")
                rsModello.Fields("DB807B07").Value = rowG2("DB807B07")
                rsModello.Fields("DB807008").Value = rowG2("DB807008")
                rsModello.Fields("DB808001").Value = rowG2("DB808001")
                rsModello.Fields("DB808004").Value = rowG2("DB808004")
                rsModello.Fields("DB808005").Value = rowG2("DB808005")
                rsModello.Fields("DB808006").Value = rowG2("DB808006")
                rsModello.Fields("DB808A07").Value = rowG2("DB808A07")
                rsModello.Fields("DB808B07").Value = rowG2("DB808B07")
                rsModello.Fields("DB808008").Value = rowG2("DB808008")
                rsModello.Fields("DB809001").Value = rowG2("DB809001")
                rsModello.Fields("DB809004").Value = rowG2("DB809004")
                rsModello.Fields("DB809005").Value = rowG2("DB809005")
                rsModello.Fields("DB809006").Value = rowG2("DB809006")
                rsModello.Fields("DB809A07").Value = rowG2("DB809A07")
                rsModello.Fields("DB809B07").Value = rowG2("DB809B07")
                rsModello.Fields("DB809008").Value = rowG2("DB809008")
                rsModello.Fields("DB810001").Value = rowG2("DB810001")

                '---
                'G/2, Sez. X
                rsModello.Fields("DC001001").Value = rowG2("DC001001")
                rsModello.Fields("DC001002").Value = rowG2("DC001002")
                rsModello.Fields("DC001003").Value = rowG2("DC001003")
                rsModello.Fields("DC001004").Value = rowG2("DC001004")
                rsModello.Fields("DC001005").Value = rowG2("DC001005")
                rsModello.Fields("DC001006").Value = rowG2("DC001006")
                rsModello.Fields("DC001007").Value = rowG2("DC001007")
                rsModello.Fields("DC001008").Value = rowG2("DC001008")
                rsModello.Fields("DC001009").Value = rowG2("DC001009")
                rsModello.Fields("DC001010").Value = rowG2("DC001010")
                rsModello.Fields("DC001011").Value = rowG2("DC001011")
                rsModello.Fields("DC001012").Value = rowG2("DC001012")
                rsModello.Fields("DC001013").Value = rowG2("DC001013")
                rsModello.Fields("DC001014").Value = rowG2("DC001014")
                rsModello.Fields("DC001015").Value = rowG2("DC001015")
                rsModello.Fields("DC001016").Value = rowG2("DC001016")
                rsModello.Fields("DC001017").Value = rowG2("DC001017")
                rsModello.Fields("DC001018").Value = rowG2("DC001018")
                ' A19 and B19 are two separate columns where the sequence would otherwise have
                ' 019. Both must exist in the DataTable and in G2.
                rsModello.Fields("DC001A19").Value = rowG2("DC001A19")
                rsModello.Fields("DC001B19").Value = rowG2("DC001B19")
                rsModello.Fields("DC001020").Value = rowG2("DC001020")
                rsModello.Fields("DC001021").Value = rowG2("DC001021")
                rsModello.Fields("DC001022").Value = rowG2("DC001022")
                rsModello.Fields("DC001023").Value = rowG2("DC001023")
                rsModello.Fields("DC001024").Value = rowG2("DC001024")
                rsModello.Fields("DC001025").Value = rowG2("DC001025")
                rsModello.Fields("DC001026").Value = rowG2("DC001026")
                rsModello.Fields("DC001027").Value = rowG2("DC001027")
                rsModello.Fields("DC001028").Value = rowG2("DC001028")
                rsModello.Fields("DC001029").Value = rowG2("DC001029")
                rsModello.Fields("DC001030").Value = rowG2("DC001030")
                rsModello.Fields("DC001031").Value = rowG2("DC001031")
                rsModello.Fields("DC001032").Value = rowG2("DC001032")
                rsModello.Fields("DC001033").Value = rowG2("DC001033")
                rsModello.Fields("DC001034").Value = rowG2("DC001034")
                rsModello.Fields("DC001035").Value = rowG2("DC001035")
                rsModello.Fields("DC001036").Value = rowG2("DC001036")
                rsModello.Fields("DC001037").Value = rowG2("DC001037")
                rsModello.Fields("DC001038").Value = rowG2("DC001038")
                rsModello.Fields("DC001039").Value = rowG2("DC001039")
                rsModello.Fields("DC001040").Value = rowG2("DC001040")
                ' Annotazioni is the only column in G2 without a code name. It is copied in the
                ' same way as the coded ones.
                rsModello.Fields("Annotazioni").Value = rowG2("Annotazioni")

                rsModello.Update()
            End If

            pgbTempo.Value = pgbTempo.Value + 1

            Application.DoEvents()
        Next
        rsModello.Close()
        '***
        If lblID.Text <> "0" Then
            ' H uses the same delete-and-reinsert steps. Its values are the AU001001 to AU001023
            ' columns, which, unlike the G lists, run without gaps.
            basModulo.Base.Execute("DELETE * FROM H WHERE ID=" & CLng(lblID.Text) & "")
        End If

        pgbTempo.Maximum = dsH.Tables("H").Rows.Count
        pgbTempo.Value = pgbTempo.Minimum

        rsModello.Open("SELECT * FROM H", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        For Maschi = 0 To dsH.Tables("H").Rows.Count() - 1
            rowH = dsH.Tables("H").Rows(Maschi)
            ' Deleted rows are skipped here as well, so the bar still advances once for each of
            ' them.
            If rowH.RowState <> DataRowState.Deleted Then
                rsModello.AddNew()
                rsModello.Fields("ID").Value = CLng(lblID.Text)
                rsModello.Fields("CodiceAZ").Value = basModulo.CodAnaAzienda
                rsModello.Fields("PROGRESSIVO").Value = rowH("PROGRESSIVO")
                rsModello.Fields("CF").Value = rowH("CF")
                rsModello.Fields("MODULO").Value = rowH("MODULO")
                rsModello.Fields("AU001001").Value = rowH("AU001001")
                rsModello.Fields("AU001002").Value = rowH("AU001002")
                rsModello.Fields("AU001003").Value = rowH("AU001003")
                rsModello.Fields("AU001004").Value = rowH("AU001004")
                rsModello.Fields("AU001005").Value = rowH("AU001005")
                rsModello.Fields("AU001006").Value = rowH("AU001006")
                rsModello.Fields("AU001007").Value = rowH("AU001007")
                rsModello.Fields("AU001008").Value = rowH("AU001008")
                rsModello.Fields("AU001009").Value = rowH("AU001009")
                rsModello.Fields("AU001010").Value = rowH("AU001010")
                rsModello.Fields("AU001011").Value = rowH("AU001011")
                rsModello.Fields("AU001012").Value = rowH("AU001012")
                rsModello.Fields("AU001013").Value = rowH("AU001013")
                rsModello.Fields("AU001014").Value = rowH("AU001014")
                rsModello.Fields("AU001015").Value = rowH("AU001015")
                rsModello.Fields("AU001016").Value = rowH("AU001016")
                rsModello.Fields("AU001017").Value = rowH("AU001017")
                rsModello.Fields("AU001018").Value = rowH("AU001018")
                rsModello.Fields("AU001019").Value = rowH("AU001019")
                rsModello.Fields("AU001020").Value = rowH("AU001020")
                rsModello.Fields("AU001021").Value = rowH("AU001021")
                rsModello.Fields("AU001022").Value = rowH("AU001022")
                rsModello.Fields("AU001023").Value = rowH("AU001023")
                rsModello.Update()
            End If

            pgbTempo.Value = pgbTempo.Value + 1

            Application.DoEvents()
        Next
        rsModello.Close()

        ' On the normal path the progress panel is hidden and the cursor and form are restored.
        ' The final DoEvents lets these changes paint before control returns to the caller.
        stbPanelLeftTempo.Visible = False
        pgbTempo.Visible = False

        Cursor.Current = Cursors.Default
        Me.Enabled = True

        Application.DoEvents()

        ' Exit Sub stops the normal path from falling into the error handler below.
        Exit Sub
errP:
        ' The handler restores the cursor and enables the form first, so the form is usable again
        ' whichever choice the handler makes. If it resumes, the rest of the save runs with the
        ' form already enabled.
        Cursor.Current = Cursors.Default
        Me.Enabled = True
        ' GestioneERRORE receives the error number, the description and a context built from the
        ' form caption plus " Salva". Any answer other than "N" resumes at the statement after the
        ' one that failed; inside a copy loop this goes on with the remaining fields and rows. "N"
        ' falls through to End, which ends the whole program.
        If basGestioneErrore.GestioneERRORE(Err.Number, Err.Description, Me.Text & " Salva", False) <> "N" Then Resume Next
        End
    End Sub

#End Region

#End Region
End Class

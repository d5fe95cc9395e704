' Manages the G and H modules of one record: adding a module checks and saves the form, then
' rebuilds that module's rows in frmModello's datasets, while removing one deletes its rows and
' renumbers the rest. SalvaH and SalvaG follow one pattern: they delete the current module's rows,
' create the D record from Dato when ProgressivoCU is still 0, then recreate the rows. Each
' up-down control keeps the module count in Maximum and the shown module in Value, so every
' handler updates both together. ProgressivoCU and Modifica are form state shared with the rest of
' the class.
Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    Private Sub SalvaH()
        ' The delete and create calls bracket the method, so CreaRecordH runs only after a D
        ' record for ProgressivoCU is in place.
        frmModello.EliminaRecordH(ProgressivoCU, udNModuliH.Value)

        ' A ProgressivoCU of 0 means the record is not yet in the D table, so it is created here
        ' before any H rows refer to it.
        If ProgressivoCU = 0 Then
            ' The new number is the grid's row count plus one: with 4 rows the record gets 5.
            ProgressivoCU = frmModello.rptcD.RowCount + 1
            Dim N As DataRow = frmModello.dsD.Tables("D").NewRow()
            ' The row is added to the table before it is filled, and the fill sits between
            ' BeginEdit and EndEdit.
            frmModello.dsD.Tables("D").Rows.Add(N)
            N.BeginEdit()
            N("PROGRESSIVO") = ProgressivoCU
            ' Dato indices 1 to 30 map in order onto the D columns, so Dato must keep this order.
            N("CF") = Dato(1)
            N("COGNOME") = Dato(2)
            N("NOME") = Dato(3)
            N("SESSO") = Dato(4)
            N("DATANASCITA") = Dato(5)
            N("COMUNENASCITA") = Dato(6)
            N("PRNASCITA") = Dato(7)
            N("CATECORIEPARTICOLARI") = Dato(8)
            N("EVENTIECCEZ") = Dato(9)
            N("CASIDIESCLUSIONE") = Dato(10)
            N("COMUNE2014") = Dato(11)
            N("PR2014") = Dato(12)
            N("CODICECOMUNE2014") = Dato(13)
            N("COMUNE2015") = Dato(14)
            N("PR2015") = Dato(15)
            N("CODICECOMUNE2015") = Dato(16)
            N("RCF") = Dato(17)
            N("ECF") = Dato(18)
            N("ELOCALITA") = Dato(19)
            N("EINDIRIZZO") = Dato(20)
            N("ECODICESTATO") = Dato(21)
            N("QUADROG") = Dato(22)
            N("QUADROH") = Dato(23)
            N("DatoAnomalo") = Dato(24)
            N("ORDINEINTERNO") = Dato(25)
            N("NMODULIG") = Dato(26)
            N("NMODULIH") = Dato(27)
            N("TIPOINVIO") = Dato(28)
            N("PROTOCOLLO_SOST_ANN") = Dato(29)
            N("PROTOCOLLO") = Dato(30)
            N.EndEdit()
            ' With Modifica set, OK goes to AggiungiRiga's edit branch, which works on the grid's
            ' current row: the new row, added last, becomes current.
            frmModello.rptcD.Row = frmModello.rptcD.RowCount - 1
            Modifica = True
        End If
        ' Uses ProgressivoCU after the block above, so a record created there receives its H rows
        ' straight away.
        frmModello.CreaRecordH(ProgressivoCU, udNModuliH.Value)
    End Sub

    ''' <summary>
    ''' Nothing changes unless ControllaDati passes. Salva runs before SalvaH, then the count grows
    ''' by one and the new module is shown: a Maximum of 2 becomes 3, with Value 3.
    ''' </summary>
    Private Sub cmdNuovoModuloH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovoModuloH.Click
        If ControllaDati() Then
            Salva()
            SalvaH()
            ' Set even when the record already existed, so OK takes the edit path.
            Modifica = True
            udNModuliH.Maximum = udNModuliH.Maximum + 1
            udNModuliH.Value = udNModuliH.Maximum
        End If
    End Sub

    Private Sub cmdEliminaModuloH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminaModuloH.Click
        On Error GoTo Errori
        ' Removes only the rows of the module currently shown in udNModuliH.
        frmModello.EliminaRecordH(ProgressivoCU, udNModuliH.Value)
        Dim BindingSource1 As New BindingSource
        BindingSource1.DataSource = frmModello.dsH
        BindingSource1.DataMember = "H"
        ' Builds a numeric filter such as "PROGRESSIVO =5", so the view holds only this record's H
        ' rows.
        BindingSource1.Filter = "PROGRESSIVO =" & ProgressivoCU & ""
        ' Renumbers the remaining rows from 1 in view order: after module 2 of 3 is removed, the
        ' old modules 1 and 3 become 1 and 2. With no rows left, the loop does not run.
        For k = 0 To BindingSource1.Count - 1
            Dim currentRowView As System.Data.DataRowView = CType(BindingSource1.Item(k), System.Data.DataRowView)
            currentRowView.BeginEdit()
            currentRowView("MODULO") = k + 1
            currentRowView.EndEdit()
        Next

        ' The count never drops below 1, and the last module becomes the current one.
        If udNModuliH.Maximum > 1 Then
            udNModuliH.Maximum = udNModuliH.Maximum - 1
            udNModuliH.Value = udNModuliH.Maximum
        Else
            udNModuliH.Maximum = 1
            udNModuliH.Value = 1
        End If


        ' Called directly because ValueChanged does not fire when Value is set to the value it
        ' already holds, and the display must still refresh.
        udNModuliH_ValueChanged(Nothing, Nothing)

        Exit Sub
Errori:
        ' When GestioneERRORE returns "N", End closes the application. Any other answer resumes at
        ' the statement after the failing one.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - cmdEliminaModuloH_Click") <> "N" Then
            Resume Next
        End If
        End
    End Sub

    Private Sub SalvaG()
        ' Same pattern as SalvaH, but each module spans two tables, G1 and G2, which are always
        ' deleted and created together.
        frmModello.EliminaRecordG1(ProgressivoCU, udNModuliG.Value)
        frmModello.EliminaRecordG2(ProgressivoCU, udNModuliG.Value)

        If ProgressivoCU = 0 Then
            ProgressivoCU = frmModello.rptcD.RowCount + 1
            Dim N As DataRow = frmModello.dsD.Tables("D").NewRow()
            frmModello.dsD.Tables("D").Rows.Add(N)
            N.BeginEdit()
            N("PROGRESSIVO") = ProgressivoCU
            N("CF") = Dato(1)
            N("COGNOME") = Dato(2)
            N("NOME") = Dato(3)
            N("SESSO") = Dato(4)
            N("DATANASCITA") = Dato(5)
            N("COMUNENASCITA") = Dato(6)
            N("PRNASCITA") = Dato(7)
            N("CATECORIEPARTICOLARI") = Dato(8)
            N("EVENTIECCEZ") = Dato(9)
            N("CASIDIESCLUSIONE") = Dato(10)
            N("COMUNE2014") = Dato(11)
            N("PR2014") = Dato(12)
            N("CODICECOMUNE2014") = Dato(13)
            N("COMUNE2015") = Dato(14)
            N("PR2015") = Dato(15)
            N("CODICECOMUNE2015") = Dato(16)
            N("RCF") = Dato(17)
            N("ECF") = Dato(18)
            N("ELOCALITA") = Dato(19)
            N("EINDIRIZZO") = Dato(20)
            N("ECODICESTATO") = Dato(21)
            N("QUADROG") = Dato(22)
            N("QUADROH") = Dato(23)
            N("DatoAnomalo") = Dato(24)
            N("ORDINEINTERNO") = Dato(25)
            N("NMODULIG") = Dato(26)
            N("NMODULIH") = Dato(27)
            N("TIPOINVIO") = Dato(28)
            N("PROTOCOLLO_SOST_ANN") = Dato(29)
            N("PROTOCOLLO") = Dato(30)
            N.EndEdit()
            ' With Modifica set, OK goes to AggiungiRiga's edit branch, which works on the grid's
            ' current row: the new row, added last, becomes current.
            frmModello.rptcD.Row = frmModello.rptcD.RowCount - 1
            Modifica = True

        End If
        frmModello.CreaRecordG1(ProgressivoCU, udNModuliG.Value)
        frmModello.CreaRecordG2(ProgressivoCU, udNModuliG.Value)
    End Sub


    ''' <summary>
    ''' Same order as the H handler: check, Salva, SalvaG, then grow the G count and show the new
    ''' module.
    ''' </summary>
    Private Sub cmdNuovoModuloG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovoModuloG.Click
        If ControllaDati() Then
            Salva()
            SalvaG()

            Modifica = True
            udNModuliG.Maximum = udNModuliG.Maximum + 1
            udNModuliG.Value = udNModuliG.Maximum
        End If
    End Sub

    Private Sub cmdEliminaModuloG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminaModuloG.Click
        ' Deletes the current module from both G tables before renumbering each one.
        frmModello.EliminaRecordG1(ProgressivoCU, udNModuliG.Value)
        frmModello.EliminaRecordG2(ProgressivoCU, udNModuliG.Value)
        Dim BindingSource1 As New BindingSource
        BindingSource1.DataSource = frmModello.dsG1
        BindingSource1.DataMember = "G1"
        BindingSource1.Filter = "PROGRESSIVO =" & ProgressivoCU & ""
        ' G1 and G2 are renumbered separately, each starting from 1, so their MODULO values stay
        ' aligned only if both tables held the same modules.
        For k = 0 To BindingSource1.Count - 1
            Dim currentRowView As System.Data.DataRowView = CType(BindingSource1.Item(k), System.Data.DataRowView)
            currentRowView.BeginEdit()
            currentRowView("MODULO") = k + 1
            currentRowView.EndEdit()
        Next
        Dim BindingSource2 As New BindingSource
        BindingSource2.DataSource = frmModello.dsG2
        BindingSource2.DataMember = "G2"
        BindingSource2.Filter = "PROGRESSIVO =" & ProgressivoCU & ""
        For k = 0 To BindingSource2.Count - 1
            Dim currentRowView As System.Data.DataRowView = CType(BindingSource2.Item(k), System.Data.DataRowView)
            currentRowView.BeginEdit()
            currentRowView("MODULO") = k + 1
            currentRowView.EndEdit()
        Next

        ' Mirrors the H case: the count never drops below 1, and the last module becomes current.
        If udNModuliG.Maximum > 1 Then
            udNModuliG.Maximum = udNModuliG.Maximum - 1
            udNModuliG.Value = udNModuliG.Maximum
        Else
            udNModuliG.Maximum = 1
            udNModuliG.Value = 1
        End If

        ' Forces the refresh even when Value did not change.
        udNModuliG_ValueChanged(Nothing, Nothing)

        Exit Sub
Errori:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - cmdEliminaModuloG_Click") <> "N" Then
            Resume Next
        End If
        End
    End Sub


End Class

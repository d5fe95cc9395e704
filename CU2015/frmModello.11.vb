Imports Janus.Windows.GridEX

Partial Public Class frmModello

    ''' <summary>
    ''' While chkAttivaFiltro is ticked, rptcD shows only the rows where any column contains the
    ''' text of txtFiltro (one Contains condition a column, joined with OR, as in frmRicercaCU).
    ''' Unticked, every row is shown.
    ''' </summary>
    Public Sub AttivaFiltro()
        On Error GoTo Errore
        If chkAttivaFiltro.Checked = False Then
            rptcD.RootTable.FilterCondition = Nothing
            Exit Sub
        End If
        Dim filFiltro As New GridEXFilterCondition
        For intI As Integer = 0 To rptcD.RootTable.Columns.Count - 1
            Dim stbFiltro1 As New GridEXFilterCondition(rptcD.RootTable.Columns(intI), ConditionOperator.Contains, txtFiltro.Text)
            If intI = 0 Then
                filFiltro.AddCondition(stbFiltro1)
            Else
                filFiltro.AddCondition(LogicalOperator.Or, stbFiltro1)
            End If
        Next
        rptcD.RootTable.FilterCondition = filFiltro
        Exit Sub
Errore:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - AttivaFiltro", False) <> "N" Then Resume Next
    End Sub

    ''' <summary>
    ''' Shows lblAnamalieDettagli when any payee of D has DatoAnomalo set, and writes those rows of
    ''' rptcD in red (column 0 of the grid holds PROGRESSIVO); the other rows go back to black.
    ''' </summary>
    Public Sub AccendiLBLAnomalie()
        On Error GoTo Errore
        Dim Anomali As New List(Of Long)
        For Each R As DataRow In dsD.Tables("D").Rows
            If R.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(R("DatoAnomalo")) AndAlso Not IsDBNull(R("PROGRESSIVO")) Then
                If CBool(R("DatoAnomalo")) Then Anomali.Add(CLng(R("PROGRESSIVO")))
            End If
        Next
        lblAnamalieDettagli.Visible = Anomali.Count > 0
        For Each Riga As DataGridViewRow In rptcD.Rows
            If Not IsDBNull(Riga.Cells(0).Value) AndAlso Anomali.Contains(CLng(Riga.Cells(0).Value)) Then
                Riga.DefaultCellStyle.ForeColor = Color.Red
            Else
                Riga.DefaultCellStyle.ForeColor = Color.Empty
            End If
        Next
        Exit Sub
Errore:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - AccendiLBLAnomalie", False) <> "N" Then Resume Next
    End Sub

    ''' <summary>
    ''' The lowest PROGRESSIVO from 1 that no payee of D uses.
    ''' </summary>
    Public Function ProgressivoLibero() As Long
        Dim Usati As New HashSet(Of Long)
        For Each R As DataRow In dsD.Tables("D").Rows
            If R.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(R("PROGRESSIVO")) Then Usati.Add(CLng(R("PROGRESSIVO")))
        Next
        Dim Numero As Long = 1
        While Usati.Contains(Numero)
            Numero += 1
        End While
        Return Numero
    End Function

    Private Sub chkAttivaFiltro_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttivaFiltro.CheckedChanged
        AttivaFiltro()
        ' Rows shown again by the filter come back in the grid's default colour.
        AccendiLBLAnomalie()
    End Sub

    Private Sub txtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltro.TextChanged
        AttivaFiltro()
        AccendiLBLAnomalie()
    End Sub

End Class

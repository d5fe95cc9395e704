' Responds to choices in the cmbCF combo and in the two intermediary option buttons, and looks up
' send-type records in table D. Choosing a non-blank entry reloads the models through
' RichiamaModelli, while toggling either option button rebuilds the combo through CompilaComboCF.
' The two lookup functions query D by ID over the shared basModulo.Base connection and return True
' when at least one row has TIPOINVIO '1' or '2' respectively.
Partial Public Class frmInvioTelematico
    Inherits System.Windows.Forms.Form

    Private Sub cmbCF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCF.SelectedIndexChanged
        ' Trim turns a Nothing or blank SelectedValue into an empty string, so the models reload
        ' only when a real value is selected.
        If Trim(cmbCF.SelectedValue) <> "" Then
            RichiamaModelli()
        End If
    End Sub

    Private Sub optIntermediario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIntermediario1.CheckedChanged, optIntermediario2.CheckedChanged
        CompilaComboCF()
    End Sub

    Private Function EsistonoRecorDiSostituzione(ByVal ID As Long) As Boolean
        Dim Rs As New ADODB.Recordset
        EsistonoRecorDiSostituzione = False
        Rs.Open("SELECT TIPOINVIO FROM D WHERE ID=" & ID & " AND TIPOINVIO='1'", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        ' EOF right after Open means no matching row, so the result keeps its initial False.
        If Not Rs.EOF Then
            EsistonoRecorDiSostituzione = True
        End If
        Rs.Close()
    End Function
    Private Function EsistonoRecorDiAnnullamento(ByVal ID As Long) As Boolean
        Dim Rs As New ADODB.Recordset
        EsistonoRecorDiAnnullamento = False
        Rs.Open("SELECT TIPOINVIO FROM D WHERE ID=" & ID & " AND TIPOINVIO='2'", basModulo.Base, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        If Not Rs.EOF Then
            EsistonoRecorDiAnnullamento = True
        End If
        Rs.Close()
    End Function
End Class

Imports ADODB

''' <summary>
''' I modelli (AB_FRONTESPIZIO) dell'azienda scelta in frmInputAzienda: nuovo modello ordinario o
''' sostitutivo, apertura del modello selezionato in frmModello, ritorno alle aziende. frmModello
''' mostra di nuovo questa finestra quando si chiude, e l'elenco si rilegge ogni volta che la
''' finestra torna visibile.
''' </summary>
Public Class frmGestioneModello

    Private Sub frmGestioneModello_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then CaricaModelli()
    End Sub

    ''' <summary>
    ''' Griglia: 0 ID, 1 tipo d'invio, 2 TIPOINVIO, 3 data di creazione, 4 inviato.
    ''' </summary>
    Private Sub CaricaModelli()
        On Error GoTo Errore
        Dim Rs As New ADODB.Recordset
        Dim CmdAzienda As New ADODB.Command
        Dim CmdModelli As New ADODB.Command
        Dim Riga As Janus.Windows.GridEX.GridEXRow

        lblAzienda.Text = ""
        CmdAzienda.ActiveConnection = Base
        CmdAzienda.CommandText = "SELECT * FROM AB_AZIENDE WHERE CodiceAz=?"
        CmdAzienda.Parameters.Append(CmdAzienda.CreateParameter("CodiceAz", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 20, "" & CodAnaAzienda))
        Rs.Open(CmdAzienda, , CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        If Not Rs.EOF Then
            If IsDBNull(Rs("Persona").Value) = False AndAlso Rs("Persona").Value = True Then
                lblAzienda.Text = Rs("CF").Value & " - " & Trim("" & Rs("COGNOME").Value & " " & Rs("NOME").Value)
            Else
                lblAzienda.Text = Rs("CF").Value & " - " & Rs("RS").Value
            End If
        End If
        Rs.Close()

        rptcListaModelli.ClearItems()
        CmdModelli.ActiveConnection = Base
        CmdModelli.CommandText = "SELECT * FROM AB_FRONTESPIZIO WHERE CodiceAz=? ORDER BY ID"
        CmdModelli.Parameters.Append(CmdModelli.CreateParameter("CodiceAz", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 20, "" & CodAnaAzienda))
        Rs.Open(CmdModelli, , CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        Do While Not Rs.EOF
            Riga = rptcListaModelli.AddItem
            Riga.BeginEdit()
            Riga.Cells(0).Value = Rs("ID").Value
            ' Come in frmInvioTelematico: un TIPOINVIO nullo vale "0", l'invio ordinario.
            If Not IsDBNull(Rs("TIPOINVIO").Value) Then Riga.Cells(2).Value = Rs("TIPOINVIO").Value Else Riga.Cells(2).Value = "0"
            If Riga.Cells(2).Value = "0" Then
                Riga.Cells(1).Value = "Invio ordinario"
            Else
                Riga.Cells(1).Value = "Invio sostitutivo/annullamento"
            End If
            If IsDate(Rs("DATACREAZIONEMOD").Value) Then Riga.Cells(3).Value = FormatDateTime(Rs("DATACREAZIONEMOD").Value, DateFormat.ShortDate)
            Riga.Cells(4).Value = IsDBNull(Rs("INVIATO").Value) = False AndAlso Rs("INVIATO").Value = True
            Riga.EndEdit()
            Rs.MoveNext()
        Loop
        Rs.Close()
        Exit Sub
Errore:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - CaricaModelli", False) <> "N" Then Resume Next
        End
    End Sub

    ''' <summary>
    ''' Apre in frmModello il modello ID di tipo TipoInvio ("0" ordinario, "1" sostitutivo). Un
    ''' modello nuovo si carica con ID 0, così i dataset di frmModello hanno le loro tabelle.
    ''' </summary>
    Private Sub ApriModello(ByVal TipoInvio As String, ByVal ID As Long)
        frmModello.CreaColonne(TipoInvio)
        frmModello.RichiamaModelloEsistente(ID)
        frmModello.Show()
        Me.Hide()
    End Sub

    Private Sub cmdNuovoOrdinario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovoOrdinario.Click
        ApriModello("0", 0)
    End Sub

    Private Sub cmdNuovoSostitutivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovoSostitutivo.Click
        ApriModello("1", 0)
    End Sub

    Private Sub cmdApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApri.Click
        Dim Riga As Janus.Windows.GridEX.GridEXRow

        If rptcListaModelli.RowCount = 0 Then Exit Sub
        Riga = rptcListaModelli.SelectedItems(0).GetRow
        ApriModello(Riga.Cells(2).Value, CLng(Riga.Cells(0).Value))
    End Sub

    Private Sub rptcListaModelli_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles rptcListaModelli.RowDoubleClick
        cmdApri_Click(sender, e)
    End Sub

    Private Sub cmdCambiaAzienda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCambiaAzienda.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chiusa questa finestra si torna all'elenco delle aziende, che era nascosto.
    ''' </summary>
    Private Sub frmGestioneModello_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmInputAzienda.Show()
    End Sub

End Class

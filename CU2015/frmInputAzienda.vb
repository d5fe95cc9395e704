Imports ADODB

''' <summary>
''' Finestra principale: l'elenco delle aziende di AB_AZIENDE e i dati dell'azienda scelta. Da
''' qui si crea, si modifica e si salva un'azienda, se ne aprono i modelli e si aprono le
''' importazioni e il file telematico. Chiuderla chiude il programma; per aprire un'altra
''' finestra la si nasconde soltanto.
''' </summary>
Public Class frmInputAzienda

    ''' <summary>
    ''' Valore di ABACO dell'azienda mostrata, che il salvataggio riscrive com'è.
    ''' </summary>
    Private AbacoAzienda As Boolean

    Private Sub frmInputAzienda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AggiornaElenco()
    End Sub

    ''' <summary>
    ''' Riempie la griglia: 0 CodiceAz, 1 CF, 2 denominazione, 3 comune, 4 ABACO.
    ''' </summary>
    Private Sub CaricaAziende()
        On Error GoTo Errore
        Dim Rs As New ADODB.Recordset
        Dim Riga As Janus.Windows.GridEX.GridEXRow

        rptcListaAziende.ClearItems()
        Rs.Open("SELECT * FROM AB_AZIENDE ORDER BY CodiceAz", Base, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        Do While Not Rs.EOF
            Riga = rptcListaAziende.AddItem
            Riga.BeginEdit()
            Riga.Cells(0).Value = "" & Rs("CodiceAz").Value
            Riga.Cells(1).Value = "" & Rs("CF").Value
            ' Per una persona fisica il nome è cognome e nome, altrimenti la ragione sociale.
            If IsDBNull(Rs("Persona").Value) = False AndAlso Rs("Persona").Value = True Then
                Riga.Cells(2).Value = Trim("" & Rs("COGNOME").Value & " " & Rs("NOME").Value)
            Else
                Riga.Cells(2).Value = "" & Rs("RS").Value
            End If
            Riga.Cells(3).Value = "" & Rs("COMUNE").Value
            Riga.Cells(4).Value = IsDBNull(Rs("ABACO").Value) = False AndAlso Rs("ABACO").Value = True
            Riga.EndEdit()
            Rs.MoveNext()
        Loop
        Rs.Close()
        Exit Sub
Errore:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - CaricaAziende", False) <> "N" Then Resume Next
        End
    End Sub

    ''' <summary>
    ''' Rilegge l'elenco e mostra l'azienda CodAnaAzienda, o la prima quando quella non c'è.
    ''' </summary>
    Private Sub AggiornaElenco()
        Dim i As Integer

        CaricaAziende()
        If rptcListaAziende.RowCount = 0 Then Exit Sub
        ' All'indietro: senza corrispondenza il ciclo finisce sulla prima riga.
        For i = rptcListaAziende.RowCount - 1 To 0 Step -1
            rptcListaAziende.Row = i
            If rptcListaAziende.SelectedItems(0).GetRow.Cells(0).Value = CodAnaAzienda Then Exit For
        Next
        CaricaAzienda()
    End Sub

    ''' <summary>
    ''' Mostra i dati dell'azienda della riga corrente e ne fa l'azienda in uso (CodAnaAzienda).
    ''' </summary>
    Private Sub CaricaAzienda()
        On Error GoTo Errore
        Dim Rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command

        If rptcListaAziende.RowCount = 0 Then Exit Sub

        Cmd.ActiveConnection = Base
        Cmd.CommandText = "SELECT * FROM AB_AZIENDE WHERE CodiceAz=?"
        Cmd.Parameters.Append(Cmd.CreateParameter("CodiceAz", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 20, "" & rptcListaAziende.SelectedItems(0).GetRow.Cells(0).Value))
        Rs.Open(Cmd, , CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        If Not Rs.EOF Then
            CodAnaAzienda = Rs("CodiceAz").Value
            chkPersona.Checked = IsDBNull(Rs("Persona").Value) = False AndAlso Rs("Persona").Value = True
            AbacoAzienda = IsDBNull(Rs("ABACO").Value) = False AndAlso Rs("ABACO").Value = True
            txtCF.Text = "" & Rs("CF").Value
            txtCOGNOME.Text = "" & Rs("COGNOME").Value
            txtNOME.Text = "" & Rs("NOME").Value
            txtRS.Text = "" & Rs("RS").Value
            txtCOMUNE.Text = "" & Rs("COMUNE").Value
            txtPR.Text = "" & Rs("PR").Value
            txtCAP.Text = "" & Rs("CAP").Value
            txtINDIRIZZO.Text = "" & Rs("INDIRIZZO").Value
            txtTEL_FAX.Text = "" & Rs("TEL_FAX").Value
            txtEMAIL.Text = "" & Rs("EMAIL").Value
            txtCODICEATTIVITA.Text = "" & Rs("CODICEATTIVITA").Value
            txtCODICESEDE.Text = "" & Rs("CODICESEDE").Value
            txtRCF.Text = "" & Rs("RCF").Value
            txtRCODICECARICA.Text = "" & Rs("RCODICECARICA").Value
            txtRCOGNOME.Text = "" & Rs("RCOGNOME").Value
            txtRNOME.Text = "" & Rs("RNOME").Value
            txtRCFRS.Text = "" & Rs("RCFRS").Value
            txtINTCF.Text = "" & Rs("INTCF").Value
        End If
        Rs.Close()
        Exit Sub
Errore:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - CaricaAzienda", False) <> "N" Then Resume Next
        End
    End Sub

    Private Sub rptcListaAziende_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles rptcListaAziende.RowDoubleClick
        CaricaAzienda()
    End Sub

    Private Sub cmdModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifica.Click
        CaricaAzienda()
    End Sub

    ''' <summary>
    ''' Campi vuoti e CodAnaAzienda vuoto: il salvataggio crea un'azienda nuova. Con un'azienda
    ''' già presente serve la licenza multiaziendale.
    ''' </summary>
    Private Sub cmdNuova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuova.Click
        If rptcListaAziende.RowCount > 0 Then
            If VersioneMultiaziendale() = False Then Exit Sub
        End If

        CodAnaAzienda = ""
        AbacoAzienda = False
        chkPersona.Checked = False
        For Each Campo As Control In UiGroupBox2.Controls
            If TypeOf Campo Is Janus.Windows.GridEX.EditControls.EditBox Then Campo.Text = ""
        Next
        txtCF.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        SalvaAB_AZIENDE(txtCF.Text, chkPersona.Checked, txtCOGNOME.Text, txtNOME.Text, txtRS.Text, txtCOMUNE.Text, txtPR.Text,
                        txtCAP.Text, txtINDIRIZZO.Text, txtTEL_FAX.Text, txtEMAIL.Text, txtCODICEATTIVITA.Text, txtCODICESEDE.Text,
                        txtRCF.Text, txtRCODICECARICA.Text, txtRCOGNOME.Text, txtRNOME.Text, txtRCFRS.Text, txtINTCF.Text, AbacoAzienda, "")
        AggiornaElenco()
    End Sub

    ''' <summary>
    ''' Sceglie l'azienda della riga corrente (CodAnaAzienda, AziendaAbaco) e apre i suoi modelli.
    ''' </summary>
    Private Sub cmdModelli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModelli.Click
        If rptcListaAziende.RowCount = 0 Then Exit Sub
        CaricaAzienda()
        AziendaAbaco = AbacoAzienda
        Me.Hide()
        frmGestioneModello.Show()
    End Sub

    Private Sub cmdImportaFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportaFile.Click
        Dim F As New frmImportaFile
        F.ShowDialog()
        AggiornaElenco()
    End Sub

    Private Sub cmdImportaAbaco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportaAbaco.Click
        Dim F As New frmImportAziendaAbaco
        F.ShowDialog()
        AggiornaElenco()
    End Sub

    ''' <summary>
    ''' frmInvioTelematico mostra di nuovo questa finestra quando si chiude.
    ''' </summary>
    Private Sub cmdInvioTelematico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInvioTelematico.Click
        Me.Hide()
        frmInvioTelematico.Show()
    End Sub

End Class

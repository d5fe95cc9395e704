''' <summary>
''' Fills a checkable grid with one row for each Aziende record (except code 'BASE') that has a
''' matching Anagrafiche record. Clicking cmdCreaNuova copies the checked rows through
''' SalvaAB_AZIENDE. Both loading and importing open BaseAbaco via ApriDBAbaco and close it when
''' done. Grid column 3 keeps CodiceAna, which Importa uses to re-read the full Anagrafiche record.
''' Before importing, a total above one from ContaAziendeDaImportare requires VersioneMultiaziendale
''' to return True.
''' </summary>
Public Class frmImportAziendaAbaco

  Private Sub frmImportAziendaAbaco_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    ' Any runtime error jumps to Errore, where the answer of GestioneERRORE decides between
    ' resuming and ending the application.
    On Error GoTo Errore

    Dim RsCodAna As New ADODB.Recordset
    Dim RsAnagrafiche As New ADODB.Recordset

    ' When ApriDBAbaco returns False the grid is neither cleared nor filled.
    If ApriDBAbaco() = True Then

      rptcListaAziende.ClearItems()

      RsCodAna.Open("SELECT * FROM Aziende WHERE CodiceAz<>'BASE'", BaseAbaco, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

      Do While RsCodAna.EOF = False

        Dim CmdAnagrafiche As New ADODB.Command
        CmdAnagrafiche.ActiveConnection = BaseAbaco
        CmdAnagrafiche.CommandText = "SELECT * FROM Anagrafiche WHERE CodiceAna=?"
        ' The company code is bound as a parameter rather than concatenated into the SQL; "" &
        ' turns the field value into a string.
        CmdAnagrafiche.Parameters.Append(CmdAnagrafiche.CreateParameter("CodiceAna", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & RsCodAna("CodiceAz").Value))
        ' RsAnagrafiche is one object reused on every pass, so it must be closed below before the
        ' next Open.
        RsAnagrafiche.Open(CmdAnagrafiche, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

        ' Companies without a matching Anagrafiche record are left out of the grid.
        If RsAnagrafiche.EOF = False Then

          Dim row As Janus.Windows.GridEX.GridEXRow = rptcListaAziende.AddItem

          row.BeginEdit()

          ' New rows start unchecked; Importa and ContaAziendeDaImportare test column 0 for True.
          row.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked

          ' Null fields become empty strings, so the cells never hold DBNull.
          If IsDBNull(RsAnagrafiche("CodiceFiscale").Value) = False Then
            row.Cells(1).Value = RsAnagrafiche("CodiceFiscale").Value
          Else
            row.Cells(1).Value = ""
          End If

          If IsDBNull(RsAnagrafiche("RagioneSociale").Value) = False Then
            row.Cells(2).Value = RsAnagrafiche("RagioneSociale").Value
          Else
            row.Cells(2).Value = ""
          End If

          ' Column 3 carries the key that Importa uses to look the record up again.
          If IsDBNull(RsAnagrafiche("CodiceAna").Value) = False Then
            row.Cells(3).Value = RsAnagrafiche("CodiceAna").Value
          Else
            row.Cells(3).Value = ""
          End If

          row.EndEdit()

        End If

        RsAnagrafiche.Close()

        RsCodAna.MoveNext()

      Loop

      RsCodAna.Close()

      BaseAbaco.Close()

    End If
    Exit Sub

Errore:
    ' Any answer other than "N" resumes after the failing statement; "N" reaches End, which stops
    ' the application.
    If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "frmImportAziendaAbaco_Load", False) <> "N" Then Resume Next
    End

  End Sub

  Private Sub Importa()
    On Error GoTo Errore

    Dim i As Integer
    Dim Rs As New ADODB.Recordset
    Dim Cel As Janus.Windows.GridEX.GridEXRow

    If ApriDBAbaco() = True Then

      ' Example: one checked row plus an existing AB_AZIENDE row gives 2, so
      ' VersioneMultiaziendale must return True or the form closes without importing.
      If ContaAziendeDaImportare() > 1 Then

        If VersioneMultiaziendale() = False Then
          BaseAbaco.Close()
          Me.Cursor = Cursors.Default
          Me.Enabled = True
          Me.Close()
          Exit Sub
        End If

      End If

      ' Setting Row to i makes that row the one returned by SelectedItems(0).
      For i = 0 To rptcListaAziende.RowCount - 1

        rptcListaAziende.Row = i
        Cel = rptcListaAziende.SelectedItems(0).GetRow

        If Cel.Cells(0).Value = True Then

          Dim Cmd As New ADODB.Command
          Cmd.ActiveConnection = BaseAbaco
          Cmd.CommandText = "SELECT * FROM Anagrafiche WHERE CodiceAna=?"
          Cmd.Parameters.Append(Cmd.CreateParameter("CodiceAna", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & Cel.Cells(3).Value))
          ' Rs is reused for every checked row and closed after the save.
          Rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

          Dim Persona As Boolean = False

          ' Persona stays False when the field is null.
          If IsDBNull(Rs("Persona").Value) = False Then Persona = Rs("Persona").Value

          Dim Cognome As String = ""
          Dim Nome As String = ""
          Dim CodiceFiscale As String = ""
          Dim Comune As String = ""
          Dim Provincia As String = ""
          Dim Cap As String = ""
          Dim Indirizzo As String = ""
          Dim Telefono As String = ""
          Dim Email As String = ""

          If IsDBNull(Rs("RagioneSociale").Value) = False Then
            If Persona = True Then
              ' For a person, the first 60 characters become the surname and the rest the name;
              ' for example, a 75-character value gives 60 and 15.
              Cognome = UCase(Mid(Rs("RagioneSociale").Value, 1, 60))
              Nome = UCase(Mid(Rs("RagioneSociale").Value, 61, Len(Rs("RagioneSociale").Value)))
            Else
              CodiceFiscale = UCase(Rs("RagioneSociale").Value)
            End If
          End If

          CodAnaAzienda = ""

          If IsDBNull(Rs("Comune").Value) = False Then Comune = Rs("Comune").Value
          If IsDBNull(Rs("Provincia").Value) = False Then Provincia = Rs("Provincia").Value
          If IsDBNull(Rs("CAP").Value) = False Then Cap = Rs("CAP").Value
          If IsDBNull(Rs("Indirizzo").Value) = False Then Indirizzo = Rs("Indirizzo").Value
          ' NumeroCivico is appended after a space; if Indirizzo is null, the result begins with
          ' that space.
          If IsDBNull(Rs("NumeroCivico").Value) = False Then Indirizzo = Indirizzo & " " & Rs("NumeroCivico").Value
          If IsDBNull(Rs("Telefono1").Value) = False Then Telefono = Rs("Telefono1").Value
          If IsDBNull(Rs("Email").Value) = False Then Email = Rs("Email").Value

          SalvaAB_AZIENDE(Rs("CodiceFiscale").Value, Persona, Cognome, Nome, CodiceFiscale, Comune, Provincia, Cap, Indirizzo, Telefono, Email, "", "001", "", "", "", "", "", "", True, Rs("CodiceAna").Value)

          Rs.Close()

        End If

      Next

      BaseAbaco.Close()

    End If
    Exit Sub

Errore:
    If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - " & "Importa", False) <> "N" Then Resume Next
    End

  End Sub

  Private Sub cmdCreaNuova_Click(sender As System.Object, e As System.EventArgs) Handles cmdCreaNuova.Click
    ' The form closes whether or not Importa saved anything.
    Importa()
    Me.Close()
  End Sub

  ''' <summary>
  ''' Returns the number of checked grid rows, plus one if AB_AZIENDE already holds any row.
  ''' </summary>
  Private Function ContaAziendeDaImportare() As Integer

    Dim Cel As Janus.Windows.GridEX.GridEXRow
    Dim NumeroAziende As Integer = 0

    For i = 0 To rptcListaAziende.RowCount - 1
      rptcListaAziende.Row = i
      Cel = rptcListaAziende.SelectedItems(0).GetRow
      If Cel.Cells(0).Value = True Then NumeroAziende += 1
    Next

    Dim Rs As New ADODB.Recordset
    ' This query runs on Base, not on BaseAbaco.
    Rs.Open("SELECT CF FROM AB_AZIENDE", Base, ADODB.CursorTypeEnum.adOpenUnspecified, ADODB.LockTypeEnum.adLockReadOnly, ADODB.CommandTypeEnum.adCmdText)

    ' Existing rows count as one company however many there are.
    If Rs.EOF = False Then NumeroAziende += 1

    Rs.Close()

    ContaAziendeDaImportare = NumeroAziende

  End Function

End Class

' Converts raw imported text fields into typed values and stores an imported company and its
' frontispiece record through the shared ADODB connection Base. SalvaAzienda_Frontespizio reads
' the shared BDato and DDato arrays, passes company fields to SalvaAB_AZIENDE, then inserts an
' AB_FRONTESPIZIO row and leaves its generated ID in IDcom. EliminaModelloImportato removes rows
' for one ID from H, G1, G2 and AB_FRONTESPIZIO.
Imports ADODB

Partial Public Class frmImportaFile
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Only "1" becomes "X"; anything else, including "" or "0", gives "".
    ''' </summary>
    Private Function csX(ByVal val As String) As String
        Dim Ritorno As String = ""
        If val = "1" Then
            Ritorno = "X"
        End If
        Return Ritorno
    End Function

    ''' <summary>
    ''' Blank or non-numeric text becomes 0, so " 12 " gives 12 and "abc" gives 0; CLng rounds
    ''' fractions and raises an error for values outside the Long range.
    ''' </summary>
    Private Function csLong(ByVal val As String) As Long
        Dim Ritorno As Long = 0
        If Trim(val) = "" Then
            val = "0"
        End If
        If Not IsNumeric(val) Then
            val = "0"
        End If
        Ritorno = CLng(val)
        Return Ritorno
    End Function

    Private Function csDbl(ByVal val As String) As Double
        Dim Ritorno As Double = 0
        If Trim(val) = "" Then
            val = "0"
        End If
        If Not IsNumeric(val) Then
            val = "0"
        End If
        Ritorno = CDbl(val)
        Return Ritorno
    End Function

    ''' <summary>
    ''' An 8-digit string gets slashes after its 2nd and 4th characters, so "31122015" becomes
    ''' "31/12/2015"; "00000000" and non-numeric text give "", and numeric strings of other lengths
    ''' pass through unchanged.
    ''' </summary>
    Private Function csData(ByVal val As String) As String
        Dim Ritorno As String = ""
        If Trim(val) = "00000000" Then
            val = ""
        End If
        If Not IsNumeric(val) Then
            val = ""
        End If
        If Len(val) = 8 Then
            val = Mid(val, 1, 2) & "/" & Mid(val, 3, 2) & "/" & Mid(val, 5, 4)
        End If
        Ritorno = val
        Return Ritorno
    End Function

    Private Sub EliminaModelloImportato(ByVal IDimportato As Long)
        On Error GoTo errore_EliminaModelloImportato
        Base.Execute("DELETE * FROM H WHERE ID=" & IDimportato & "")
        Base.Execute("DELETE * FROM G1 WHERE ID=" & IDimportato & "")
        Base.Execute("DELETE * FROM G2 WHERE ID=" & IDimportato & "")
        Base.Execute("DELETE * FROM AB_FRONTESPIZIO WHERE ID=" & IDimportato & "")
        Exit Sub
errore_EliminaModelloImportato:
        ' Any reply other than "N" resumes at the next statement, so one failing DELETE does not
        ' stop the following ones; "N" ends the program.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " EliminaModelloAnnualeEsistente", False) <> "N" Then
            Resume Next
        Else
            End
        End If
    End Sub

    Private Sub SalvaAzienda_Frontespizio()
        On Error GoTo errore_SalvaAzienda_FV
        ' TipoInvio becomes "1" if either field is "1"; otherwise it keeps its previous value.
        If BDato(10) = "1" Then TipoInvio = "1"
        If BDato(11) = "1" Then TipoInvio = "1"
        Dim civico As Boolean = True
        If BDato(12) = "" Then civico = False
        SalvaAB_AZIENDE(BDato(2), civico, BDato(12), BDato(13), BDato(14), DDato(12), DDato(13), DDato(14), DDato(15), BDato(16), BDato(15), DDato(18), _
                        DDato(19), BDato(18), BDato(19), BDato(20), BDato(21), BDato(22), BDato(27), False, "")
        Dim rec As ADODB.Recordset = New ADODB.RecordsetClass
        ' A keyset cursor with optimistic locking allows AddNew and Update, and the generated ID
        ' can then be read back from the same record.
        rec.Open("SELECT * FROM AB_FRONTESPIZIO", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        rec.AddNew()
        rec.Fields("CodiceAz").Value = CodAnaAzienda
        rec.Fields("TIPOINVIO").Value = TipoInvio
        rec.Fields("NG").Value = csLong(BDato(23))
        rec.Fields("NH").Value = csLong(BDato(24))
        rec.Fields("CT").Value = CBool(csLong(BDato(25)))
        rec.Fields("TIPO_IMPEGNO").Value = BDato(28)
        rec.Fields("DATAIMPEGNO").Value = csData(BDato(29))
        ' IMPEGNO is True only when the commitment type is "2".
        If BDato(28) = "2" Then
            rec.Fields("IMPEGNO").Value = True
        Else
            rec.Fields("IMPEGNO").Value = False
        End If
        rec.Fields("INVIATO").Value = False
        ' The protocol text is kept only when it converts to a non-zero number; blank, "0" and
        ' non-numeric values are stored as "".
        If csLong(DDato(6)) <> 0 Then
            rec.Fields("PROTOCOLLO_SOST_ANN").Value = DDato(6)
        Else
            rec.Fields("PROTOCOLLO_SOST_ANN").Value = ""
        End If
        If csLong(DDato(7)) <> 0 Then
            rec.Fields("PROTOCOLLO").Value = DDato(7)
        Else
            rec.Fields("PROTOCOLLO").Value = ""
        End If
        rec.Fields("DATAFIRMA").Value = csData(DDato(20))
        rec.Fields("FIRMA").Value = CBool(csLong(DDato(21)))
        rec.Fields("FIRMASTINT").Value = ""
        rec.Fields("FIRMAST").Value = ""
        ' Formatting Now as a short date and converting it back drops the time part.
        rec.Fields("DATACREAZIONEMOD").Value = CDate(FormatDateTime(Now, DateFormat.ShortDate))
        rec.Update()
        ' IDcom holds the new record's ID after this method returns.
        IDcom = CLng(rec.Fields("ID").Value)
        rec.Close()
        Exit Sub
errore_SalvaAzienda_FV:
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " SalvaAzienda_Frontespizio", False) <> "N" Then
            Resume Next
        Else
            End
        End If
    End Sub

End Class

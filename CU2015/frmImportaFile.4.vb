' Writes one H record per ID, PROGRESSIVO and MODULO from a ParamArray of fixed-layout tagged
' strings, then marks the matching D record. Each string carries an eight-character field code
' followed by a value of up to sixteen characters, and the code picks which AU001 column receives
' the converted value. Both tables are reached through ADODB recordsets opened on Base, and the H
' row is saved and closed before D is opened. Any error is passed to GestioneERRORE, whose answer
' decides whether execution carries on or the application ends.
Imports ADODB
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Janus.Windows.GridEX
Partial Public Class frmImportaFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates or updates the H row keyed by ID, PROGRESSIVO and MODULO from tagged strings, then
    ''' flags the D row and adds one to its H module count when the H row is new.
    ''' </summary>
    Private Sub ScriviH(ByVal ID As Long, ByVal shProgressivo As Long, ByVal shModulo As Long, ByVal CodiceAz As String, _
                               ByVal CFPercipiente As String, ByVal ParamArray Dato() As String)
        ' Any failing statement jumps to errori. From there, Resume Next carries on with the
        ' statement after the one that failed.
        On Error GoTo errori
        Dim RegCertUnica As New ADODB.Recordset
        Dim rsD As ADODB.Recordset
        Dim i As Integer
        Dim wIndice As Integer
        Dim blnNuovo As Boolean

        ' Cursor type 1 is adOpenKeyset and lock type 2 is adLockPessimistic, so the row can be
        ' added or edited in place. The key values are Longs, so the SQL text holds only digits.
        RegCertUnica.Open("SELECT * FROM H WHERE ID=" & ID & " AND PROGRESSIVO=" & shProgressivo & " AND MODULO=" & shModulo & "", Base, 1, 2)

        ' Turns Nothing elements into empty strings, so that the Trim and Mid calls below always
        ' work on a real string.
        For i = LBound(Dato) To UBound(Dato)
            If IsNothing(Dato(i)) Then Dato(i) = ""
        Next i


        ' EOF means no row has this key. The new row gets its keys plus defaults: empty text for
        ' AU001001 and AU001002, False for AU001003 and 0 for the rest. These defaults stay for
        ' any field that no entry names.
        If RegCertUnica.EOF Then

            blnNuovo = True
            RegCertUnica.AddNew()
            RegCertUnica("ID").Value = ID
            RegCertUnica("PROGRESSIVO").Value = shProgressivo
            RegCertUnica("CodiceAz").Value = CodiceAz
            RegCertUnica("CF").Value = CFPercipiente
            RegCertUnica("MODULO").Value = shModulo
            RegCertUnica("AU001001").Value = ""
            RegCertUnica("AU001002").Value = ""
            RegCertUnica("AU001003").Value = False
            RegCertUnica("AU001004").Value = 0
            RegCertUnica("AU001005").Value = 0
            RegCertUnica("AU001006").Value = 0
            RegCertUnica("AU001007").Value = 0
            RegCertUnica("AU001008").Value = 0
            RegCertUnica("AU001009").Value = 0
            RegCertUnica("AU001010").Value = 0
            RegCertUnica("AU001011").Value = 0
            RegCertUnica("AU001012").Value = 0
            RegCertUnica("AU001013").Value = 0
            RegCertUnica("AU001014").Value = 0
            RegCertUnica("AU001015").Value = 0
            RegCertUnica("AU001016").Value = 0
            RegCertUnica("AU001017").Value = 0
            RegCertUnica("AU001018").Value = 0
            RegCertUnica("AU001019").Value = 0
            RegCertUnica("AU001020").Value = 0
            RegCertUnica("AU001021").Value = 0
            RegCertUnica("AU001022").Value = 0
            RegCertUnica("AU001023").Value = 0

        End If
        ' Reads Dato(1) through Dato(75) and skips Dato(0). Dato therefore needs at least 76
        ' elements, or the indexing raises an error that goes to errori.
        wIndice = 1
        Do While wIndice <= 75
            ' Characters 1 to 8 are the tag and characters 9 to 24 are the value, both trimmed.
            ' For example, "AU001004" followed by "  1234.50" stores csDbl("1234.50") in AU001004.
            ' Tags that match no column are ignored, and if a tag repeats, the later entry wins.
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001001" Then

                RegCertUnica("AU001001").Value = Trim(Mid(Dato(wIndice), 9, 16))

            End If

            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001002" Then

                RegCertUnica("AU001002").Value = Trim(Mid(Dato(wIndice), 9, 16))

            End If

            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001003" Then

                ' The value passes through csLong and then CBool, so a zero result stores False
                ' and any other number stores True.
                RegCertUnica("AU001003").Value = CBool(csLong(Trim(Mid(Dato(wIndice), 9, 16))))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001004" Then

                RegCertUnica("AU001004").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If

            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001005" Then

                RegCertUnica("AU001005").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001006" Then

                RegCertUnica("AU001006").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001007" Then

                RegCertUnica("AU001007").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001008" Then

                RegCertUnica("AU001008").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001009" Then

                RegCertUnica("AU001009").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001010" Then

                RegCertUnica("AU001010").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001011" Then

                RegCertUnica("AU001011").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001012" Then

                RegCertUnica("AU001012").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001013" Then

                RegCertUnica("AU001013").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001014" Then

                RegCertUnica("AU001014").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001015" Then

                RegCertUnica("AU001015").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001016" Then

                RegCertUnica("AU001016").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001017" Then

                RegCertUnica("AU001017").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001018" Then

                RegCertUnica("AU001018").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001019" Then

                RegCertUnica("AU001019").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001020" Then

                RegCertUnica("AU001020").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001021" Then

                RegCertUnica("AU001021").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001022" Then

                RegCertUnica("AU001022").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If

            If Trim(Mid(Dato(wIndice), 1, 8)) = "AU001023" Then

                RegCertUnica("AU001023").Value = csDbl(Trim(Mid(Dato(wIndice), 9, 16)))

            End If
            wIndice = wIndice + 1
        Loop

        ' Saves either the new row or the edits to the existing one. The recordset is closed
        ' before D is opened.
        RegCertUnica.Update()
        RegCertUnica.Close()
        rsD = New ADODB.Recordset

        ' If no D row exists nothing is flagged and no error is raised. NMODULIH goes up only
        ' when the H row was created by this call.
        rsD.Open("SELECT * FROM D WHERE ID=" & ID & " AND PROGRESSIVO=" & shProgressivo & "", Base, 1, 2)
        If Not rsD.EOF Then
            rsD("QUADROH").Value = True
            If blnNuovo Then rsD("NMODULIH").Value += 1
            rsD.Update()
        End If
        rsD.Close()
        Exit Sub
errori:
        ' If GestioneERRORE returns anything other than "N", execution resumes after the failing
        ' statement. If it returns "N", End terminates the whole application, not just this
        ' method.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " ScriviH", False) <> "N" Then
            Resume Next
        End If
        End

    End Sub

End Class

' Adds one new row at a time to two in-memory tables, H in dsH and G1 in dsG1. Each row takes its
' key fields from lblID and basModulo, and the form's counters lblNH and lblNG are increased to
' match. The data columns are copied as they stand from the AU001 and DB001 fields of basModulo,
' so those fields must be filled before either CreaRecord method is called. The file also switches
' five toolbar commands with a single flag, fills in txtCTCF from lblCF, and marks lblCT whenever
' txtCTCF holds text.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmModello
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Every command follows Righe_1V_2F alone. The Integer is taken as an InheritableBoolean, so 1
	''' enables a command and 2 disables it.
	''' </summary>
	Private Sub AbilitaControlli(ByVal Frontespizio_1V_2F As Integer, ByVal Righe_1V_2F As Integer)
        uiCommandManagerStandard.Commands("cmdInserisci").Enabled = Righe_1V_2F
        uiCommandManagerStandard.Commands("cmdModifica").Enabled = Righe_1V_2F
        uiCommandManagerStandard.Commands("cmdElimina").Enabled = Righe_1V_2F
        uiCommandManagerStandard.Commands("cmdStampaLista").Enabled = Righe_1V_2F

        ' cmdEliminaQuadro uses the same flag as the four row commands above it, so none of the
        ' five can be enabled separately from the others.
        uiCommandManagerStandard.Commands("cmdEliminaQuadro").Enabled = Righe_1V_2F
    End Sub

    ''' <summary>
    ''' Fills the box from lblCF once its first character matches the first character of lblCF. For
    ''' example, if lblCF holds "ABC", typing "A" turns the box into "ABC". Any later keystroke that
    ''' leaves "A" at the front is overwritten again when the key is released, so a different value
    ''' must start with another character. The assignment also raises TextChanged, which marks
    ''' lblCT.
    ''' </summary>
    Private Sub txtCTCF_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCTCF.KeyUp
        If Mid$(txtCTCF.Text, 1, 1) = Mid$(lblCF.Text, 1, 1) Then txtCTCF.Text = lblCF.Text
    End Sub

    ''' <summary>
    ''' Trim removes only spaces, so a box holding nothing but spaces clears lblCT, while any other
    ''' character sets it to "X".
    ''' </summary>
    Private Sub txtCTCF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCTCF.TextChanged
        If Trim(txtCTCF.Text) <> "" Then
            lblCT.Text = "X"
        Else
            lblCT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Appends one row to table H and adds one to lblNH. The AU001001 to AU001023 values are taken
    ''' from basModulo without checks or conversion.
    ''' </summary>
    Public Sub CreaRecordH(ByVal crhProgressivo As Long, ByVal crhModulo As Long)

        On Error GoTo Errore
        Dim myRow As DataRow
        myRow = dsH.Tables("H").NewRow()
        ' The row joins the table before its fields are set, so if a failed assignment is resumed
        ' past, a partly filled row stays in H.
        dsH.Tables("H").Rows.Add(myRow)
        ' BeginEdit keeps the assigned values as proposed until EndEdit, so constraint checks and
        ' change events act once, on the complete row.
        myRow.BeginEdit()

        ' CLng fails when lblID is empty or not numeric. The error goes to Errore, and if
        ' execution resumes, ID stays unset.
        myRow("ID") = CLng(lblID.Text)
        myRow("PROGRESSIVO") = crhProgressivo
        myRow("CodiceAz") = basModulo.CodAnaAzienda
        myRow("CF") = basModulo.Dato(1)
        myRow("MODULO") = crhModulo

        myRow("AU001001") = basModulo.AU001001
        myRow("AU001002") = basModulo.AU001002
        myRow("AU001003") = basModulo.AU001003
        myRow("AU001004") = basModulo.AU001004
        myRow("AU001005") = basModulo.AU001005
        myRow("AU001006") = basModulo.AU001006
        myRow("AU001007") = basModulo.AU001007
        myRow("AU001008") = basModulo.AU001008
        myRow("AU001009") = basModulo.AU001009
        myRow("AU001010") = basModulo.AU001010
        myRow("AU001011") = basModulo.AU001011
        myRow("AU001012") = basModulo.AU001012
        myRow("AU001013") = basModulo.AU001013
        myRow("AU001014") = basModulo.AU001014
        myRow("AU001015") = basModulo.AU001015
        myRow("AU001016") = basModulo.AU001016
        myRow("AU001017") = basModulo.AU001017
        myRow("AU001018") = basModulo.AU001018
        myRow("AU001019") = basModulo.AU001019
        myRow("AU001020") = basModulo.AU001020
        myRow("AU001021") = basModulo.AU001021
        myRow("AU001022") = basModulo.AU001022
        myRow("AU001023") = basModulo.AU001023


        myRow.EndEdit()

        ' The counter is read back from its own label, so lblNH must hold a number. For example,
        ' "3" becomes "4".
        lblNH.Text = CInt(lblNH.Text) + 1

        Exit Sub

' Any result other than "N" from GestioneERRORE resumes at the statement after the one that
' failed. "N" falls through to End, which stops the whole application.
Errore:
        If basGestioneErrore.GestioneERRORE(Err.Number, Err.Description, Me.Text & " - CreaRecordH") <> "N" Then
            Resume Next
        End If

        End
    End Sub

    ''' <summary>
    ''' Follows the same steps as CreaRecordH, but for table G1 of dsG1, counted in lblNG. Only the
    ''' DB001 columns listed below are set. Columns skipped in the numbering, such as DB001013 to
    ''' DB001015, keep whatever value the table gives a new row.
    ''' </summary>
    Public Sub CreaRecordG1(ByVal crg1Progressivo As Long, ByVal crg1Modulo As Long)

        On Error GoTo Errore
        Dim myRow As DataRow
        myRow = dsG1.Tables("G1").NewRow()
        dsG1.Tables("G1").Rows.Add(myRow)
        myRow.BeginEdit()


        myRow("ID") = CLng(lblID.Text)
        myRow("PROGRESSIVO") = crg1Progressivo
        myRow("CodiceAz") = basModulo.CodAnaAzienda
        myRow("CF") = basModulo.Dato(1)
        myRow("MODULO") = crg1Modulo

        myRow("DB001001") = basModulo.DB001001
        myRow("DB001002") = basModulo.DB001002
        myRow("DB001003") = basModulo.DB001003
        myRow("DB001004") = basModulo.DB001004
        myRow("DB001005") = basModulo.DB001005
        myRow("DB001006") = basModulo.DB001006
        myRow("DB001007") = basModulo.DB001007
        myRow("DB001008") = basModulo.DB001008
        myRow("DB001009") = basModulo.DB001009
        myRow("DB001010") = basModulo.DB001010

        myRow("DB001011") = basModulo.DB001011
        myRow("DB001012") = basModulo.DB001012
        myRow("DB001016") = basModulo.DB001016
        myRow("DB001017") = basModulo.DB001017

        myRow("DB001019") = basModulo.DB001019
        myRow("DB001020") = basModulo.DB001020
        myRow("DB001021") = basModulo.DB001021
        myRow("DB001023") = basModulo.DB001023
        myRow("DB001024") = basModulo.DB001024

        myRow("DB001031") = basModulo.DB001031
        myRow("DB001032") = basModulo.DB001032
        myRow("DB001033") = basModulo.DB001033
        myRow("DB001034") = basModulo.DB001034
        myRow("DB001035") = basModulo.DB001035
        myRow("DB001036") = basModulo.DB001036
        myRow("DB001037") = basModulo.DB001037
        myRow("DB001038") = basModulo.DB001038

        myRow("DB001051") = basModulo.DB001051
        myRow("DB001052") = basModulo.DB001052
        myRow("DB001053") = basModulo.DB001053
        myRow("DB001054") = basModulo.DB001054
        myRow("DB001055") = basModulo.DB001055
        myRow("DB001056") = basModulo.DB001056
        myRow("DB001057") = basModulo.DB001057
        myRow("DB001058") = basModulo.DB001058

        myRow("DB001061") = basModulo.DB001061
        myRow("DB001062") = basModulo.DB001062
        myRow("DB001063") = basModulo.DB001063
        myRow("DB001064") = basModulo.DB001064
        myRow("DB001065") = basModulo.DB001065
        myRow("DB001066") = basModulo.DB001066
        myRow("DB001067") = basModulo.DB001067
        myRow("DB001068") = basModulo.DB001068

        myRow("DB001071") = basModulo.DB001071
        myRow("DB001072") = basModulo.DB001072
        myRow("DB001073") = basModulo.DB001073
        myRow("DB001074") = basModulo.DB001074
        myRow("DB001075") = basModulo.DB001075
        myRow("DB001076") = basModulo.DB001076
        myRow("DB001077") = basModulo.DB001077
        myRow("DB001078") = basModulo.DB001078
        myRow("DB001079") = basModulo.DB001079
        myRow("DB001080") = basModulo.DB001080
        myRow("DB001081") = basModulo.DB001081
        myRow("DB001082") = basModulo.DB001082

        myRow("DB001101") = basModulo.DB001101
        myRow("DB001102") = basModulo.DB001102
        myRow("DB001103") = basModulo.DB001103
        myRow("DB001104") = basModulo.DB001104
        myRow("DB001105") = basModulo.DB001105
        myRow("DB001106") = basModulo.DB001106
        myRow("DB001107") = basModulo.DB001107
        myRow("DB001108") = basModulo.DB001108
        myRow("DB001109") = basModulo.DB001109
        myRow("DB001110") = basModulo.DB001110
        myRow("DB001111") = basModulo.DB001111
        myRow("DB001112") = basModulo.DB001112
        myRow("DB001113") = basModulo.DB001113
        myRow("DB001114") = basModulo.DB001114
        myRow("DB001115") = basModulo.DB001115
        myRow("DB001116") = basModulo.DB001116
        myRow("DB001117") = basModulo.DB001117
        myRow("DB001118") = basModulo.DB001118
        myRow("DB001119") = basModulo.DB001119
        myRow("DB001120") = basModulo.DB001120
        myRow("DB001121") = basModulo.DB001121

        myRow("DB001141") = basModulo.DB001141
        myRow("DB001142") = basModulo.DB001142
        myRow("DB001143") = basModulo.DB001143
        myRow("DB001144") = basModulo.DB001144
        myRow("DB001145") = basModulo.DB001145
        myRow("DB001146") = basModulo.DB001146
        myRow("DB001147") = basModulo.DB001147
        myRow("DB001148") = basModulo.DB001148
        myRow("DB001149") = basModulo.DB001149
        myRow("DB001150") = basModulo.DB001150
        myRow("DB001151") = basModulo.DB001151
        myRow("DB001152") = basModulo.DB001152
        myRow("DB001153") = basModulo.DB001153

        myRow("DB001161") = basModulo.DB001161
        myRow("DB001162") = basModulo.DB001162
        myRow("DB001163") = basModulo.DB001163
        myRow("DB001164") = basModulo.DB001164
        myRow("DB001166") = basModulo.DB001166

        myRow("DB001171") = basModulo.DB001171
        myRow("DB001172") = basModulo.DB001172
        myRow("DB001173") = basModulo.DB001173
        myRow("DB001174") = basModulo.DB001174
        myRow("DB001175") = basModulo.DB001175
        myRow("DB001184") = basModulo.DB001184
        myRow("DB001186") = basModulo.DB001186

        myRow("DB001191") = basModulo.DB001191
        myRow("DB001192") = basModulo.DB001192

        myRow.EndEdit()

        ' This line still runs after any error that was resumed past, so lblNG counts rows added,
        ' not rows fully filled.
        lblNG.Text = CInt(lblNG.Text) + 1

        Exit Sub

' Handles errors the same way as CreaRecordH, but tags the message with this method's name so it
' shows which table failed.
Errore:
        If basGestioneErrore.GestioneERRORE(Err.Number, Err.Description, Me.Text & " - CreaRecordG1") <> "N" Then
            Resume Next
        End If

        End
    End Sub

End Class

' Updates the G1 table of the form's dsG1 dataset with the values currently held in Dato and the
' form's DB001xxx fields. ModificaRecordG1 finds the row for a PROGRESSIVO/MODULO pair through a
' filtered BindingSource and overwrites it in place, or passes the same pair to CreaRecordG1 when
' no row matches. Errors go to GestioneERRORE, whose answer decides whether execution resumes or
' the program ends.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Janus.Windows.GridEX

#End Region

Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

#Region "Gestione Tabelle"

    ''' <summary>
    ''' Writes the current form values into the G1 row keyed by both arguments; Dato and the
    ''' DB001xxx fields are read here, not passed in, so the caller must fill them first.
    ''' </summary>
    Private Sub ModificaRecordG1(ByVal mrg1Progressivo As Long, ByVal mrg1Modulo As Long)

        On Error GoTo errori

        Dim rowV As DataRowView

        ' A local BindingSource over table G1 of dsG1 provides the filtered view used to locate
        ' the row.
        Dim bsOSL As New BindingSource

        bsOSL.DataSource = dsG1

        bsOSL.DataMember = "G1"
        ' The keys are Long values concatenated directly, so no quoting is needed: progressivo 12
        ' and modulo 3 give the filter "PROGRESSIVO =12 AND MODULO=3".
        bsOSL.Filter = "PROGRESSIVO =" & mrg1Progressivo & " AND MODULO=" & mrg1Modulo & ""

        ' Count is the number of rows that pass the filter; zero means the pair has no row yet.
        If bsOSL.Count <> 0 Then
            ' Only the first match is updated, so if the pair appears more than once, the other
            ' rows keep their old values.
            rowV = bsOSL.Item(0)

            ' BeginEdit holds the assignments as proposed values until EndEdit commits them to the
            ' row together.
            rowV.BeginEdit()

            ' CF comes from the element at index 1 of Dato.
            rowV("CF") = Dato(1)

            ' Only the DB001 columns listed here are written; numbers that are skipped, such as
            ' 013 to 015, keep whatever value the row already has.
            rowV("DB001001") = DB001001
            rowV("DB001002") = DB001002
            rowV("DB001003") = DB001003
            rowV("DB001004") = DB001004
            rowV("DB001005") = DB001005

            rowV("DB001006") = DB001006
            rowV("DB001007") = DB001007

            rowV("DB001008") = DB001008
            rowV("DB001009") = DB001009

            rowV("DB001010") = DB001010
            rowV("DB001011") = DB001011
            rowV("DB001012") = DB001012

            rowV("DB001016") = DB001016
            rowV("DB001017") = DB001017


            rowV("DB001019") = DB001019
            rowV("DB001020") = DB001020
            rowV("DB001021") = DB001021
            rowV("DB001023") = DB001023
            rowV("DB001024") = DB001024

            rowV("DB001031") = DB001031
            rowV("DB001032") = DB001032
            rowV("DB001033") = DB001033
            rowV("DB001034") = DB001034
            rowV("DB001035") = DB001035
            rowV("DB001036") = DB001036
            rowV("DB001037") = DB001037
            rowV("DB001038") = DB001038

            rowV("DB001051") = DB001051
            rowV("DB001052") = DB001052
            rowV("DB001053") = DB001053
            rowV("DB001054") = DB001054
            rowV("DB001055") = DB001055
            rowV("DB001056") = DB001056
            rowV("DB001057") = DB001057
            rowV("DB001058") = DB001058

            rowV("DB001061") = DB001061
            rowV("DB001062") = DB001062
            rowV("DB001063") = DB001063
            rowV("DB001064") = DB001064
            rowV("DB001065") = DB001065
            rowV("DB001066") = DB001066
            rowV("DB001067") = DB001067
            rowV("DB001068") = DB001068

            rowV("DB001071") = DB001071
            rowV("DB001072") = DB001072
            rowV("DB001073") = DB001073
            rowV("DB001074") = DB001074
            rowV("DB001075") = DB001075
            rowV("DB001076") = DB001076
            rowV("DB001077") = DB001077
            rowV("DB001078") = DB001078


            rowV("DB001079") = DB001079
            rowV("DB001080") = DB001080
            rowV("DB001081") = DB001081
            rowV("DB001082") = DB001082

            rowV("DB001101") = DB001101
            rowV("DB001102") = DB001102
            rowV("DB001103") = DB001103
            rowV("DB001104") = DB001104
            rowV("DB001105") = DB001105
            rowV("DB001106") = DB001106
            rowV("DB001107") = DB001107
            rowV("DB001108") = DB001108
            rowV("DB001109") = DB001109
            rowV("DB001110") = DB001110
            rowV("DB001111") = DB001111
            rowV("DB001112") = DB001112
            rowV("DB001113") = DB001113
            rowV("DB001114") = DB001114
            rowV("DB001115") = DB001115
            rowV("DB001116") = DB001116
            rowV("DB001117") = DB001117
            rowV("DB001118") = DB001118
            rowV("DB001119") = DB001119
            rowV("DB001120") = DB001120
            rowV("DB001121") = DB001121

            rowV("DB001141") = DB001141
            rowV("DB001142") = DB001142
            rowV("DB001143") = DB001143
            rowV("DB001144") = DB001144
            rowV("DB001145") = DB001145
            rowV("DB001146") = DB001146
            rowV("DB001147") = DB001147
            rowV("DB001148") = DB001148
            rowV("DB001149") = DB001149
            rowV("DB001150") = DB001150
            rowV("DB001151") = DB001151
            rowV("DB001152") = DB001152
            rowV("DB001153") = DB001153

            rowV("DB001161") = DB001161
            rowV("DB001162") = DB001162
            rowV("DB001163") = DB001163
            rowV("DB001164") = DB001164
            rowV("DB001166") = DB001166


            rowV("DB001171") = DB001171
            rowV("DB001172") = DB001172
            rowV("DB001173") = DB001173
            rowV("DB001174") = DB001174
            rowV("DB001175") = DB001175

            rowV("DB001184") = DB001184
            rowV("DB001186") = DB001186

            rowV("DB001191") = DB001191
            rowV("DB001192") = DB001192

            ' EndEdit commits the values to the in-memory DataRow only; nothing is sent to a
            ' database here.
            rowV.EndEdit()

        Else

            ' No matching row, so creation is delegated to CreaRecordG1 with the same key pair.
            CreaRecordG1(mrg1Progressivo, mrg1Modulo)

        End If
        ' The filtered view keeps an index on the table until it is disposed.
        CType(bsOSL.List, DataView).Dispose()

        ' Leaves before the handler label so normal flow never runs the error code.
        Exit Sub

errori:
        ' If the answer is not "N", Resume Next continues at the statement after the one that
        ' failed, so a failing column assignment skips only that column; an "N" answer falls
        ' through to End, which terminates the whole application.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " - ModificaRecordG1", False) <> "N" Then
            Resume Next
        End If
        End

    End Sub

#End Region

End Class

' Copies the rows of one record from the H, G1 and G2 tables into the shared fields of basModulo,
' clearing those fields first. RiempiDatiHG reads from the datasets held by frmModello and selects
' rows by one PROGRESSIVO value. H is matched on one MODULO value and G1 and G2 on another. A
' separate flag decides whether the H block runs and whether the G blocks run. Each value moves
' column by column from a DataRowView into the basModulo field of the same name, so the result is
' the state of basModulo when the method returns. Runtime errors go to
' basGestioneErrore.GestioneERRORE, and its answer decides whether copying goes on or the
' application ends.
#Region " Imports "

Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports Chilkat

#End Region

Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

#Region " Metodi "

    ''' <summary>
    ''' QH turns on the H copy, filtered on rdhModolo, and QG turns on the G1 and G2 copies,
    ''' filtered on rdgModolo; both share rdhgProgressivo. With both flags False only the clearing
    ''' step runs, so basModulo is left exactly as SvuotaDati(False) sets it. Nothing is returned:
    ''' the method works only through the fields of basModulo.
    ''' </summary>
    Private Sub RiempiDatiHG(ByVal rdhgProgressivo As Long, ByVal QH As Boolean, ByVal rdhModolo As Long, ByVal QG As Boolean, ByVal rdgModolo As Long)

        ' Unstructured error handling covers the whole method, including the implicit conversions
        ' in the assignments below. A column value that cannot be converted to the type of its
        ' basModulo field raises an error that jumps to PROC_ERR instead of reaching the caller.
        On Error GoTo PROC_ERR

        'Inizializzo tutte le variabili sul modulo.
        basModulo.SvuotaDati(False)

        ' The H block runs only when QH is True. When it is skipped, the AU fields hold what the
        ' clearing step above set, not values from an earlier call, because SvuotaDati runs before
        ' this point on every call.
        If QH Then

            ' A new local BindingSource gives a filtered view of table H in frmModello.dsH;
            ' nothing here reads from the database.
            Dim bsH As New BindingSource
            bsH.DataSource = frmModello.dsH
            ' DataMember picks the table by name inside the dataset, so it must match the table
            ' name used in dsH.
            bsH.DataMember = "H"
            ' The filter is a row-filter expression built by concatenation. With rdhgProgressivo =
            ' 12 and rdhModolo = 3 it reads "PROGRESSIVO =12 AND MODULO=3". Both arguments are
            ' Long, so each part is a plain integer and needs no quoting.
            bsH.Filter = "PROGRESSIVO =" & rdhgProgressivo & " AND MODULO=" & rdhModolo & ""
            Dim drvH As DataRowView
            ' Count is the number of rows passing the filter. With no match the loop runs 0 To -1
            ' and its body never executes. If several rows match, each non-deleted one overwrites
            ' the same fields, so the last one in view order wins.
            For j As Integer = 0 To bsH.Count - 1
                ' Item returns Object, and it is assigned to the DataRowView variable by implicit
                ' conversion.
                drvH = bsH.Item(j)
                ' Rows whose RowState is Deleted are skipped, so a row that has been removed but
                ' not yet accepted never supplies values.
                If Not drvH.Row.RowState = DataRowState.Deleted Then

                    ' Each AU column goes into the basModulo field of the same name, from AU001001
                    ' to AU001023 in order. If one assignment fails and the handler resumes, only
                    ' that field keeps its cleared value and the rest are still copied.
                    basModulo.AU001001 = drvH.Item("AU001001")
                    basModulo.AU001002 = drvH.Item("AU001002")
                    basModulo.AU001003 = drvH.Item("AU001003")
                    basModulo.AU001004 = drvH.Item("AU001004")
                    basModulo.AU001005 = drvH.Item("AU001005")
                    basModulo.AU001006 = drvH.Item("AU001006")
                    basModulo.AU001007 = drvH.Item("AU001007")
                    basModulo.AU001008 = drvH.Item("AU001008")
                    basModulo.AU001009 = drvH.Item("AU001009")
                    basModulo.AU001010 = drvH.Item("AU001010")

                    basModulo.AU001011 = drvH.Item("AU001011")
                    basModulo.AU001012 = drvH.Item("AU001012")
                    basModulo.AU001013 = drvH.Item("AU001013")
                    basModulo.AU001014 = drvH.Item("AU001014")
                    basModulo.AU001015 = drvH.Item("AU001015")
                    basModulo.AU001016 = drvH.Item("AU001016")
                    basModulo.AU001017 = drvH.Item("AU001017")
                    basModulo.AU001018 = drvH.Item("AU001018")
                    basModulo.AU001019 = drvH.Item("AU001019")
                    basModulo.AU001020 = drvH.Item("AU001020")

                    basModulo.AU001021 = drvH.Item("AU001021")
                    basModulo.AU001022 = drvH.Item("AU001022")
                    basModulo.AU001023 = drvH.Item("AU001023")

                End If
            Next
        End If

        ' The G block needs QG True and reads two tables, G1 then G2. Both use the same
        ' rdhgProgressivo but rdgModolo instead of rdhModolo, so H and G data can come from
        ' different MODULO values of one record.
        If QG Then

            ' Same pattern as the H block, here on table G1 of frmModello.dsG1.
            Dim bsG1 As New BindingSource
            bsG1.DataSource = frmModello.dsG1
            bsG1.DataMember = "G1"
            ' Example: rdhgProgressivo 12 and rdgModolo 1 give "PROGRESSIVO =12 AND MODULO=1".
            bsG1.Filter = "PROGRESSIVO =" & rdhgProgressivo & " AND MODULO=" & rdgModolo & ""
            Dim drvG1 As DataRowView
            For j As Integer = 0 To bsG1.Count - 1
                drvG1 = bsG1.Item(j)
                ' As for H, deleted rows are skipped, and when several rows match, the last
                ' non-deleted one decides every field below.
                If Not drvG1.Row.RowState = DataRowState.Deleted Then

                    ' Only the DB columns listed in this block are read from G1. Numbers missing
                    ' from the sequence, such as DB001013 to DB001015 or DB001018, are not touched
                    ' by this method.
                    basModulo.DB001001 = drvG1.Item("DB001001")
                    basModulo.DB001002 = drvG1.Item("DB001002")
                    basModulo.DB001003 = drvG1.Item("DB001003")
                    basModulo.DB001004 = drvG1.Item("DB001004")
                    basModulo.DB001005 = drvG1.Item("DB001005")
                    basModulo.DB001006 = drvG1.Item("DB001006")
                    basModulo.DB001007 = drvG1.Item("DB001007")
                    basModulo.DB001008 = drvG1.Item("DB001008")
                    basModulo.DB001009 = drvG1.Item("DB001009")
                    basModulo.DB001010 = drvG1.Item("DB001010")

                    basModulo.DB001011 = drvG1.Item("DB001011")
                    basModulo.DB001012 = drvG1.Item("DB001012")

                    basModulo.DB001016 = drvG1.Item("DB001016")
                    basModulo.DB001017 = drvG1.Item("DB001017")
                    basModulo.DB001019 = drvG1.Item("DB001019")
                    basModulo.DB001020 = drvG1.Item("DB001020")
                    basModulo.DB001021 = drvG1.Item("DB001021")
                    basModulo.DB001023 = drvG1.Item("DB001023")
                    basModulo.DB001024 = drvG1.Item("DB001024")

                    basModulo.DB001031 = drvG1.Item("DB001031")
                    basModulo.DB001032 = drvG1.Item("DB001032")
                    basModulo.DB001033 = drvG1.Item("DB001033")
                    basModulo.DB001034 = drvG1.Item("DB001034")
                    basModulo.DB001035 = drvG1.Item("DB001035")
                    basModulo.DB001036 = drvG1.Item("DB001036")
                    basModulo.DB001037 = drvG1.Item("DB001037")
                    basModulo.DB001038 = drvG1.Item("DB001038")

                    basModulo.DB001051 = drvG1.Item("DB001051")
                    basModulo.DB001052 = drvG1.Item("DB001052")
                    basModulo.DB001053 = drvG1.Item("DB001053")
                    basModulo.DB001054 = drvG1.Item("DB001054")
                    basModulo.DB001055 = drvG1.Item("DB001055")
                    basModulo.DB001056 = drvG1.Item("DB001056")
                    basModulo.DB001057 = drvG1.Item("DB001057")
                    basModulo.DB001058 = drvG1.Item("DB001058")

                    basModulo.DB001061 = drvG1.Item("DB001061")
                    basModulo.DB001062 = drvG1.Item("DB001062")
                    basModulo.DB001063 = drvG1.Item("DB001063")
                    basModulo.DB001064 = drvG1.Item("DB001064")
                    basModulo.DB001065 = drvG1.Item("DB001065")
                    basModulo.DB001066 = drvG1.Item("DB001066")
                    basModulo.DB001067 = drvG1.Item("DB001067")
                    basModulo.DB001068 = drvG1.Item("DB001068")

                    basModulo.DB001071 = drvG1.Item("DB001071")
                    basModulo.DB001072 = drvG1.Item("DB001072")
                    basModulo.DB001073 = drvG1.Item("DB001073")
                    basModulo.DB001074 = drvG1.Item("DB001074")
                    basModulo.DB001075 = drvG1.Item("DB001075")
                    basModulo.DB001076 = drvG1.Item("DB001076")
                    basModulo.DB001077 = drvG1.Item("DB001077")
                    basModulo.DB001078 = drvG1.Item("DB001078")
                    basModulo.DB001079 = drvG1.Item("DB001079")

                    basModulo.DB001080 = drvG1.Item("DB001080")
                    basModulo.DB001081 = drvG1.Item("DB001081")
                    basModulo.DB001082 = drvG1.Item("DB001082")

                    ' The groups keep their numbering gaps, for example DB001082 jumps to
                    ' DB001101; each line copies the one column named on it and nothing else.
                    basModulo.DB001101 = drvG1.Item("DB001101")
                    basModulo.DB001102 = drvG1.Item("DB001102")
                    basModulo.DB001103 = drvG1.Item("DB001103")
                    basModulo.DB001104 = drvG1.Item("DB001104")
                    basModulo.DB001105 = drvG1.Item("DB001105")
                    basModulo.DB001106 = drvG1.Item("DB001106")
                    basModulo.DB001107 = drvG1.Item("DB001107")
                    basModulo.DB001108 = drvG1.Item("DB001108")
                    basModulo.DB001109 = drvG1.Item("DB001109")

                    basModulo.DB001110 = drvG1.Item("DB001110")
                    basModulo.DB001111 = drvG1.Item("DB001111")
                    basModulo.DB001112 = drvG1.Item("DB001112")
                    basModulo.DB001113 = drvG1.Item("DB001113")
                    basModulo.DB001114 = drvG1.Item("DB001114")
                    basModulo.DB001115 = drvG1.Item("DB001115")
                    basModulo.DB001116 = drvG1.Item("DB001116")
                    basModulo.DB001117 = drvG1.Item("DB001117")
                    basModulo.DB001118 = drvG1.Item("DB001118")
                    basModulo.DB001119 = drvG1.Item("DB001119")
                    basModulo.DB001120 = drvG1.Item("DB001120")
                    basModulo.DB001121 = drvG1.Item("DB001121")

                    basModulo.DB001141 = drvG1.Item("DB001141")
                    basModulo.DB001142 = drvG1.Item("DB001142")
                    basModulo.DB001143 = drvG1.Item("DB001143")
                    basModulo.DB001144 = drvG1.Item("DB001144")
                    basModulo.DB001145 = drvG1.Item("DB001145")
                    basModulo.DB001146 = drvG1.Item("DB001146")
                    basModulo.DB001147 = drvG1.Item("DB001147")
                    basModulo.DB001148 = drvG1.Item("DB001148")
                    basModulo.DB001149 = drvG1.Item("DB001149")
                    basModulo.DB001150 = drvG1.Item("DB001150")
                    basModulo.DB001151 = drvG1.Item("DB001151")
                    basModulo.DB001152 = drvG1.Item("DB001152")
                    basModulo.DB001153 = drvG1.Item("DB001153")

                    basModulo.DB001161 = drvG1.Item("DB001161")
                    basModulo.DB001162 = drvG1.Item("DB001162")
                    basModulo.DB001163 = drvG1.Item("DB001163")
                    basModulo.DB001164 = drvG1.Item("DB001164")
                    basModulo.DB001166 = drvG1.Item("DB001166")

                    basModulo.DB001171 = drvG1.Item("DB001171")
                    basModulo.DB001172 = drvG1.Item("DB001172")
                    basModulo.DB001173 = drvG1.Item("DB001173")
                    basModulo.DB001174 = drvG1.Item("DB001174")
                    basModulo.DB001175 = drvG1.Item("DB001175")

                    basModulo.DB001184 = drvG1.Item("DB001184")
                    basModulo.DB001186 = drvG1.Item("DB001186")

                    basModulo.DB001191 = drvG1.Item("DB001191")
                    basModulo.DB001192 = drvG1.Item("DB001192")

                End If
            Next

            ' G2 is read after G1 with the same filter values. The two blocks write different sets
            ' of basModulo fields: G1 stops at DB001192, while G2 covers DB0012xx onward plus the
            ' DB8, DC and Annotazioni fields. So the order of the two blocks does not change the
            ' result.
            Dim bsG2 As New BindingSource
            bsG2.DataSource = frmModello.dsG2
            bsG2.DataMember = "G2"
            bsG2.Filter = "PROGRESSIVO =" & rdhgProgressivo & " AND MODULO=" & rdgModolo & ""
            Dim drvG2 As DataRowView
            ' As above, no matching row leaves these fields at their cleared values, and several
            ' matching rows leave the values of the last non-deleted one.
            For j As Integer = 0 To bsG2.Count - 1
                drvG2 = bsG2.Item(j)
                If Not drvG2.Row.RowState = DataRowState.Deleted Then

                    ' G2 supplies the DB columns from DB001201 upward, again only the numbers
                    ' written here.
                    basModulo.DB001201 = drvG2.Item("DB001201")
                    basModulo.DB001202 = drvG2.Item("DB001202")
                    basModulo.DB001203 = drvG2.Item("DB001203")
                    basModulo.DB001204 = drvG2.Item("DB001204")
                    basModulo.DB001205 = drvG2.Item("DB001205")

                    basModulo.DB001221 = drvG2.Item("DB001221")
                    basModulo.DB001222 = drvG2.Item("DB001222")
                    basModulo.DB001223 = drvG2.Item("DB001223")

                    basModulo.DB001241 = drvG2.Item("DB001241")
                    basModulo.DB001242 = drvG2.Item("DB001242")
                    basModulo.DB001243 = drvG2.Item("DB001243")
                    basModulo.DB001244 = drvG2.Item("DB001244")
                    basModulo.DB001245 = drvG2.Item("DB001245")
                    basModulo.DB001246 = drvG2.Item("DB001246")

                    basModulo.DB001261 = drvG2.Item("DB001261")
                    basModulo.DB001262 = drvG2.Item("DB001262")
                    basModulo.DB001263 = drvG2.Item("DB001263")
                    basModulo.DB001264 = drvG2.Item("DB001264")

                    basModulo.DB001301 = drvG2.Item("DB001301")
                    basModulo.DB001302 = drvG2.Item("DB001302")
                    basModulo.DB001303 = drvG2.Item("DB001303")
                    basModulo.DB001304 = drvG2.Item("DB001304")
                    basModulo.DB001305 = drvG2.Item("DB001305")
                    basModulo.DB001308 = drvG2.Item("DB001308")
                    basModulo.DB001309 = drvG2.Item("DB001309")
                    basModulo.DB001310 = drvG2.Item("DB001310")
                    basModulo.DB001311 = drvG2.Item("DB001311")
                    basModulo.DB001312 = drvG2.Item("DB001312")
                    basModulo.DB001313 = drvG2.Item("DB001313")
                    basModulo.DB001314 = drvG2.Item("DB001314")
                    basModulo.DB001315 = drvG2.Item("DB001315")
                    basModulo.DB001316 = drvG2.Item("DB001316")
                    basModulo.DB001317 = drvG2.Item("DB001317")
                    basModulo.DB001323 = drvG2.Item("DB001323")
                    basModulo.DB001324 = drvG2.Item("DB001324")
                    basModulo.DB001326 = drvG2.Item("DB001326")
                    basModulo.DB001327 = drvG2.Item("DB001327")
                    basModulo.DB001328 = drvG2.Item("DB001328")
                    basModulo.DB001329 = drvG2.Item("DB001329")
                    basModulo.DB001330 = drvG2.Item("DB001330")
                    basModulo.DB001331 = drvG2.Item("DB001331")

                    basModulo.DB001401 = drvG2.Item("DB001401")
                    basModulo.DB001402 = drvG2.Item("DB001402")
                    basModulo.DB001403 = drvG2.Item("DB001403")
                    basModulo.DB001404 = drvG2.Item("DB001404")
                    basModulo.DB001405 = drvG2.Item("DB001405")
                    basModulo.DB001406 = drvG2.Item("DB001406")
                    basModulo.DB001407 = drvG2.Item("DB001407")
                    basModulo.DB001408 = drvG2.Item("DB001408")
                    basModulo.DB001409 = drvG2.Item("DB001409")
                    basModulo.DB001410 = drvG2.Item("DB001410")
                    basModulo.DB001411 = drvG2.Item("DB001411")
                    basModulo.DB001412 = drvG2.Item("DB001412")
                    basModulo.DB001413 = drvG2.Item("DB001413")

                    ' DB802 to DB809 each copy the same column suffixes: 001, 004, 005, 006, A07,
                    ' B07 and 008. DB801 has only 001, 004 and 005, and DB810 has only 001. Names
                    ' are copied exactly as written, letters included, so each field name must
                    ' match its column name exactly.
                    basModulo.DB801001 = drvG2.Item("DB801001")
                    basModulo.DB801004 = drvG2.Item("DB801004")
                    basModulo.DB801005 = drvG2.Item("DB801005")
                    basModulo.DB802001 = drvG2.Item("DB802001")
                    basModulo.DB802004 = drvG2.Item("DB802004")
                    basModulo.DB802005 = drvG2.Item("DB802005")
                    basModulo.DB802006 = drvG2.Item("DB802006")
                    basModulo.DB802A07 = drvG2.Item("DB802A07")
                    basModulo.DB802B07 = drvG2.Item("DB802B07")
                    basModulo.DB802008 = drvG2.Item("DB802008")
                    basModulo.DB803001 = drvG2.Item("DB803001")
                    basModulo.DB803004 = drvG2.Item("DB803004")
                    basModulo.DB803005 = drvG2.Item("DB803005")
                    basModulo.DB803006 = drvG2.Item("DB803006")
                    basModulo.DB803A07 = drvG2.Item("DB803A07")
                    basModulo.DB803B07 = drvG2.Item("DB803B07")
                    basModulo.DB803008 = drvG2.Item("DB803008")
                    basModulo.DB804001 = drvG2.Item("DB804001")
                    basModulo.DB804004 = drvG2.Item("DB804004")
                    basModulo.DB804005 = drvG2.Item("DB804005")
                    basModulo.DB804006 = drvG2.Item("DB804006")
                    basModulo.DB804A07 = drvG2.Item("DB804A07")
                    basModulo.DB804B07 = drvG2.Item("DB804B07")
                    basModulo.DB804008 = drvG2.Item("DB804008")
                    basModulo.DB805001 = drvG2.Item("DB805001")
                    basModulo.DB805004 = drvG2.Item("DB805004")
                    basModulo.DB805005 = drvG2.Item("DB805005")
                    basModulo.DB805006 = drvG2.Item("DB805006")
                    basModulo.DB805A07 = drvG2.Item("DB805A07")
                    basModulo.DB805B07 = drvG2.Item("DB805B07")
                    basModulo.DB805008 = drvG2.Item("DB805008")
                    basModulo.DB806001 = drvG2.Item("DB806001")
                    basModulo.DB806004 = drvG2.Item("DB806004")
                    basModulo.DB806005 = drvG2.Item("DB806005")
                    basModulo.DB806006 = drvG2.Item("DB806006")
                    basModulo.DB806A07 = drvG2.Item("DB806A07")
                    basModulo.DB806B07 = drvG2.Item("DB806B07")
                    basModulo.DB806008 = drvG2.Item("DB806008")
                    basModulo.DB807001 = drvG2.Item("DB807001")
                    basModulo.DB807004 = drvG2.Item("DB807004")
                    basModulo.DB807005 = drvG2.Item("DB807005")
                    basModulo.DB807006 = drvG2.Item("DB807006")
                    basModulo.DB807A07 = drvG2.Item("DB807A07")
                    basModulo.DB807B07 = drvG2.Item("DB807B07")
                    basModulo.DB807008 = drvG2.Item("DB807008")
                    basModulo.DB808001 = drvG2.Item("DB808001")
                    basModulo.DB808004 = drvG2.Item("DB808004")
                    basModulo.DB808005 = drvG2.Item("DB808005")
                    basModulo.DB808006 = drvG2.Item("DB808006")
                    basModulo.DB808A07 = drvG2.Item("DB808A07")
                    basModulo.DB808B07 = drvG2.Item("DB808B07")
                    basModulo.DB808008 = drvG2.Item("DB808008")
                    basModulo.DB809001 = drvG2.Item("DB809001")
                    basModulo.DB809004 = drvG2.Item("DB809004")
                    basModulo.DB809005 = drvG2.Item("DB809005")
                    basModulo.DB809006 = drvG2.Item("DB809006")
                    basModulo.DB809A07 = drvG2.Item("DB809A07")
                    basModulo.DB809B07 = drvG2.Item("DB809B07")
                    basModulo.DB809008 = drvG2.Item("DB809008")
                    basModulo.DB810001 = drvG2.Item("DB810001")
                    ' The DC columns also come from the G2 row and run from DC001001 to DC001040.
                    ' DC001A19 and DC001B19 appear in place of a plain DC001019.
                    basModulo.DC001001 = drvG2.Item("DC001001")
                    basModulo.DC001002 = drvG2.Item("DC001002")
                    basModulo.DC001003 = drvG2.Item("DC001003")
                    basModulo.DC001004 = drvG2.Item("DC001004")
                    basModulo.DC001005 = drvG2.Item("DC001005")
                    basModulo.DC001006 = drvG2.Item("DC001006")
                    basModulo.DC001007 = drvG2.Item("DC001007")
                    basModulo.DC001008 = drvG2.Item("DC001008")
                    basModulo.DC001009 = drvG2.Item("DC001009")
                    basModulo.DC001010 = drvG2.Item("DC001010")
                    basModulo.DC001011 = drvG2.Item("DC001011")
                    basModulo.DC001012 = drvG2.Item("DC001012")
                    basModulo.DC001013 = drvG2.Item("DC001013")
                    basModulo.DC001014 = drvG2.Item("DC001014")
                    basModulo.DC001015 = drvG2.Item("DC001015")
                    basModulo.DC001016 = drvG2.Item("DC001016")
                    basModulo.DC001017 = drvG2.Item("DC001017")
                    basModulo.DC001018 = drvG2.Item("DC001018")
                    basModulo.DC001A19 = drvG2.Item("DC001A19")
                    basModulo.DC001B19 = drvG2.Item("DC001B19")
                    basModulo.DC001020 = drvG2.Item("DC001020")
                    basModulo.DC001021 = drvG2.Item("DC001021")
                    basModulo.DC001022 = drvG2.Item("DC001022")
                    basModulo.DC001023 = drvG2.Item("DC001023")
                    basModulo.DC001024 = drvG2.Item("DC001024")
                    basModulo.DC001025 = drvG2.Item("DC001025")
                    basModulo.DC001026 = drvG2.Item("DC001026")
                    basModulo.DC001027 = drvG2.Item("DC001027")
                    basModulo.DC001028 = drvG2.Item("DC001028")
                    basModulo.DC001029 = drvG2.Item("DC001029")
                    basModulo.DC001030 = drvG2.Item("DC001030")
                    basModulo.DC001031 = drvG2.Item("DC001031")
                    basModulo.DC001032 = drvG2.Item("DC001032")
                    basModulo.DC001033 = drvG2.Item("DC001033")
                    basModulo.DC001034 = drvG2.Item("DC001034")
                    basModulo.DC001035 = drvG2.Item("DC001035")
                    basModulo.DC001036 = drvG2.Item("DC001036")
                    basModulo.DC001037 = drvG2.Item("DC001037")
                    basModulo.DC001038 = drvG2.Item("DC001038")
                    basModulo.DC001039 = drvG2.Item("DC001039")
                    basModulo.DC001040 = drvG2.Item("DC001040")

                    ' Annotazioni is the only column here without a coded name, and it is copied
                    ' last from the same G2 row.
                    basModulo.Annotazioni = drvG2.Item("Annotazioni")

                End If
            Next

        End If
        ' Exit Sub keeps the normal path from falling through into the PROC_ERR handler below it.
        Exit Sub
' The handler passes Err.Number, Err.Description and a context string to GestioneERRORE. The
' context string is the form caption followed by " - RiempiDati", and False is passed as the last
' argument.
PROC_ERR:
        ' Execution continues only when the call returns exactly "N". Then Resume Next restarts at
        ' the statement after the one that failed, so one bad column costs only its own field. Any
        ' other return falls through to End, which stops the whole application at once instead of
        ' just leaving this method.
        If basGestioneErrore.GestioneERRORE(Err.Number, Err.Description, Me.Text & " - RiempiDati", False) = "N" Then
            ' Resuming inside a loop keeps the loop going, so the remaining columns and rows are
            ' still processed after an error.
            Resume Next
        End If
        End
    End Sub

#End Region

End Class

' Copies values already held in the form's own fields into the on-screen controls of the H section
' (AU fields) and the G section (DB and DC fields, plus the notes box). Most fields go straight to
' a control's Text, Value, SelectedValue or Checked property. A few are converted on the way: CInt
' for the up-down controls, a "C" test for the B07 checkboxes, and a character-by-character split
' of three twelve-character strings into rows of twelve checkboxes. The method only reads the
' stored fields, except that it trims those three strings in place.
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports CU2015.RegistrazioneCU2015
Imports CU2015.ModuloLicenze
Imports CU2015.basStringheRisorse
Imports CU2015.geMsg
Imports Janus.Windows.UI.StatusBar
Imports CU2015.LicenzaProgramma
Imports ChilkatDotNet4
Imports System.Deployment.Application
Imports CU2015.basStampa
Imports CU2015.geStampaPdf
Imports CU2015.basProtocollo
Imports CU2015.gePG.CUF_InvioSingolo
Imports CU2015.basLimitatoreRecord
Imports CU2015.basSPID
Imports CU2015.geMAPP
Imports CU2015.basConflict
Imports CU2015.basCalcolo
Imports CU2015.basValidaCUDati

Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the form-level stored values into the controls of section H (the AU fields) and
    ''' section G (the DB and DC fields). Each section is copied only when its flag asks for it (the
    ''' section just loaded) and its checkbox is ticked, as SvuotaCampiGH clears them.
    ''' Neither branch clears controls, so a section left out keeps whatever its controls already
    ''' showed. Run this after the stored fields are loaded; otherwise the controls show stale
    ''' values.
    ''' </summary>
    Private sub RiempiCampiGH(G As Boolean, H As Boolean)

        ' VB's And evaluates both sides, so chkQuadroH.Checked is read even when H is False; with
        ' two Booleans the result matches AndAlso. When both flags are True, the H block runs
        ' before the G block, and the two blocks fill different controls.
        If H And chkQuadroH.Checked = True Then

            ' No validation happens here: each stored value goes straight to its control. A field
            ' holding something a control's setter rejects raises an exception there, after every
            ' earlier assignment in the block has already taken effect.
            cmbAU001001.SelectedValue = AU001001
            txtAU001002.Text = AU001002
            chkAU001003.Checked = AU001003
            ' Numeric AU fields land in Value while AU001002 lands in Text, so each stored field's
            ' type has to suit the property it is assigned to.
            txtAU001004.Value = AU001004
            txtAU001005.Value = AU001005
            cmbAU001006.SelectedValue = AU001006
            txtAU001007.Value = AU001007
            txtAU001008.Value = AU001008
            txtAU001009.Value = AU001009
            txtAU001010.Value = AU001010
            txtAU001011.Value = AU001011
            txtAU001012.Value = AU001012
            txtAU001013.Value = AU001013
            txtAU001014.Value = AU001014
            txtAU001015.Value = AU001015
            txtAU001016.Value = AU001016
            txtAU001017.Value = AU001017
            txtAU001018.Value = AU001018
            txtAU001019.Value = AU001019
            txtAU001020.Value = AU001020
            txtAU001021.Value = AU001021
            txtAU001022.Value = AU001022
            txtAU001023.Value = AU001023

        End If

        ' This block runs independently of the H block, so a call with G True and H False
        ' refreshes only the G controls. Assigning Checked, Value or SelectedValue can raise those
        ' controls' change events, so any handlers wired to them run in the middle of this fill,
        ' before later fields have been copied.
        If G And chkQuadroG.Checked = True Then

            ' The block walks DB001 first, then the DB801 to DB809 rows and DB810001, then DC001
            ' and finally the notes box. Numbers missing from the sequence, such as DB001013 to
            ' DB001015, are not touched by this method.
            txtDB001001.Value = DB001001
            cmbDB001002.SelectedValue = DB001002
            txtDB001003.Value = DB001003
            txtDB001004.Value = DB001004
            txtDB001005.Value = DB001005
            txtDB001006.Value = DB001006
            txtDB001007.Value = DB001007
            txtDB001008.Text = DB001008
            txtDB001009.Text = DB001009
            chkDB001010.Checked = DB001010
            txtDB001011.Value = DB001011
            txtDB001012.Value = DB001012
            txtDB001016.Value = DB001016
            txtDB001017.Value = DB001017
            txtDB001019.Value = DB001019
            txtDB001020.Value = DB001020
            txtDB001021.Value = DB001021
            txtDB001023.Value = DB001023
            txtDB001024.Value = DB001024
            txtDB001031.Value = DB001031
            txtDB001032.Value = DB001032
            txtDB001033.Value = DB001033
            txtDB001034.Value = DB001034
            txtDB001035.Value = DB001035
            txtDB001036.Value = DB001036
            txtDB001037.Value = DB001037
            txtDB001038.Value = DB001038
            txtDB001051.Value = DB001051
            txtDB001052.Value = DB001052
            txtDB001053.Value = DB001053
            txtDB001054.Value = DB001054
            txtDB001055.Value = DB001055
            txtDB001056.Value = DB001056
            txtDB001057.Value = DB001057
            txtDB001058.Value = DB001058
            txtDB001061.Value = DB001061
            txtDB001062.Value = DB001062
            txtDB001063.Value = DB001063
            txtDB001064.Value = DB001064
            txtDB001065.Value = DB001065
            txtDB001066.Value = DB001066
            txtDB001067.Value = DB001067
            txtDB001068.Value = DB001068
            ' From 071 to 082 the fields alternate between a combo selected by value and a numeric
            ' value control.
            cmbDB001071.SelectedValue = DB001071
            txtDB001072.Value = DB001072
            cmbDB001073.SelectedValue = DB001073
            txtDB001074.Value = DB001074
            cmbDB001075.SelectedValue = DB001075
            txtDB001076.Value = DB001076
            cmbDB001077.SelectedValue = DB001077
            txtDB001078.Value = DB001078
            cmbDB001079.SelectedValue = DB001079
            txtDB001080.Value = DB001080
            cmbDB001081.SelectedValue = DB001081
            txtDB001082.Value = DB001082
            txtDB001101.Value = DB001101
            txtDB001102.Value = DB001102
            txtDB001103.Value = DB001103
            txtDB001104.Value = DB001104
            txtDB001105.Value = DB001105
            txtDB001106.Value = DB001106
            txtDB001107.Value = DB001107
            txtDB001108.Value = DB001108
            txtDB001109.Value = DB001109
            txtDB001110.Value = DB001110
            txtDB001111.Value = DB001111
            txtDB001112.Value = DB001112
            txtDB001113.Value = DB001113
            txtDB001114.Value = DB001114
            cmbDB001115.SelectedValue = DB001115
            ' DB001116 is one of the few DB001 fields shown through Text, so it appears exactly as
            ' stored.
            txtDB001116.Text = DB001116
            txtDB001117.Value = DB001117
            txtDB001118.Value = DB001118
            cmbDB001119.SelectedValue = DB001119
            txtDB001120.Value = DB001120
            txtDB001121.Value = DB001121
            cmbDB001141.SelectedValue = DB001141
            txtDB001142.Value = DB001142
            txtDB001143.Value = DB001143
            txtDB001144.Value = DB001144
            txtDB001145.Text = DB001145
            txtDB001146.Value = DB001146
            txtDB001147.Value = DB001147
            txtDB001148.Value = DB001148
            txtDB001149.Value = DB001149
            txtDB001150.Value = DB001150
            txtDB001151.Value = DB001151
            txtDB001152.Value = DB001152
            txtDB001153.Value = DB001153
            txtDB001161.Value = DB001161
            txtDB001162.Value = DB001162
            txtDB001163.Value = DB001163
            txtDB001164.Value = DB001164
            chkDB001166.Checked = DB001166
            txtDB001171.Value = DB001171
            txtDB001172.Value = DB001172
            txtDB001173.Value = DB001173
            txtDB001174.Value = DB001174
            txtDB001175.Value = DB001175
            txtDB001184.Value = DB001184
            txtDB001186.Value = DB001186
            chkDB001191.Checked = DB001191
            cmbDB001192.SelectedValue = DB001192
            txtDB001201.Value = DB001201
            txtDB001202.Value = DB001202
            txtDB001203.Value = DB001203
            chkDB001204.Checked = DB001204
            txtDB001205.Value = DB001205
            txtDB001221.Value = DB001221
            txtDB001222.Value = DB001222
            txtDB001223.Value = DB001223
            txtDB001241.Value = DB001241
            txtDB001242.Value = DB001242
            txtDB001243.Value = DB001243
            txtDB001244.Value = DB001244
            txtDB001245.Value = DB001245
            txtDB001246.Value = DB001246
            txtDB001261.Value = DB001261
            txtDB001262.Value = DB001262
            txtDB001263.Value = DB001263
            txtDB001264.Value = DB001264
            txtDB001301.Value = DB001301
            txtDB001302.Value = DB001302
            txtDB001303.Value = DB001303
            txtDB001304.Value = DB001304
            txtDB001305.Text = DB001305
            txtDB001308.Value = DB001308
            txtDB001309.Value = DB001309
            txtDB001310.Value = DB001310
            txtDB001311.Value = DB001311
            txtDB001312.Value = DB001312
            txtDB001313.Value = DB001313
            txtDB001314.Value = DB001314
            txtDB001315.Value = DB001315
            txtDB001316.Value = DB001316
            txtDB001317.Value = DB001317
            txtDB001323.Value = DB001323
            txtDB001324.Value = DB001324
            chkDB001326.Checked = DB001326
            txtDB001327.Value = DB001327
            txtDB001328.Value = DB001328
            txtDB001329.Value = DB001329
            txtDB001330.Value = DB001330
            txtDB001331.Value = DB001331
            txtDB001401.Value = DB001401
            txtDB001402.Value = DB001402
            txtDB001403.Value = DB001403
            txtDB001404.Value = DB001404
            txtDB001405.Value = DB001405
            txtDB001406.Value = DB001406
            txtDB001407.Value = DB001407
            txtDB001408.Value = DB001408
            txtDB001409.Value = DB001409
            txtDB001410.Value = DB001410
            txtDB001411.Value = DB001411
            txtDB001412.Value = DB001412
            txtDB001413.Value = DB001413
            ' Row 801 is shorter than the rest: it has a checkbox instead of a combo in position
            ' 001, and no 006, A07, B07 or 008 control. Rows 802 to 809 all follow the same
            ' seven-control pattern: combo 001, text 004, up-downs 005 and 006, value A07,
            ' checkbox B07 and checkbox 008.
            chkDB801001.Checked = DB801001
            txtDB801004.Text = DB801004
            ' CInt converts to Integer with banker's rounding for fractional values, so 2.5
            ' becomes 2 and 3.5 becomes 4. A non-numeric string or a value outside the Integer
            ' range throws, leaving every control set above this line updated and the rest
            ' unchanged.
            udDB801005.Value = CInt(DB801005)
            cmbDB802001.SelectedValue = DB802001
            txtDB802004.Text = DB802004
            udDB802005.Value = CInt(DB802005)
            udDB802006.Value = CInt(DB802006)
            txtDB802A07.Value = DB802A07
            ' The stored B07 value is a string flag rather than a Boolean. Only a value equal to
            ' "C" ticks the box; anything else, including an empty string or Nothing (which VB
            ' compares as empty), clears it.
            If DB802B07 = "C" Then
                chkDB802B07.Checked = True
            Else
                chkDB802B07.Checked = False
            End If
            ' Unlike B07, the 008 flag is copied directly into Checked with no string test.
            chkDB802008.Checked = DB802008
            cmbDB803001.SelectedValue = DB803001
            txtDB803004.Text = DB803004
            udDB803005.Value = CInt(DB803005)
            udDB803006.Value = CInt(DB803006)
            txtDB803A07.Value = DB803A07
            ' Rows 803 to 809 repeat the row-802 rule: Nothing, an empty string or any value other
            ' than "C" clears the B07 box.
            If DB803B07 = "C" Then
                chkDB803B07.Checked = True
            Else
                chkDB803B07.Checked = False
            End If
            chkDB803008.Checked = DB803008
            cmbDB804001.SelectedValue = DB804001
            txtDB804004.Text = DB804004
            udDB804005.Value = CInt(DB804005)
            udDB804006.Value = CInt(DB804006)
            txtDB804A07.Value = DB804A07
            If DB804B07 = "C" Then
                chkDB804B07.Checked = True
            Else
                chkDB804B07.Checked = False
            End If
            chkDB804008.Checked = DB804008
            cmbDB805001.SelectedValue = DB805001
            txtDB805004.Text = DB805004
            udDB805005.Value = CInt(DB805005)
            udDB805006.Value = CInt(DB805006)
            txtDB805A07.Value = DB805A07
            If DB805B07 = "C" Then
                chkDB805B07.Checked = True
            Else
                chkDB805B07.Checked = False
            End If
            chkDB805008.Checked = DB805008
            cmbDB806001.SelectedValue = DB806001
            txtDB806004.Text = DB806004
            udDB806005.Value = CInt(DB806005)
            udDB806006.Value = CInt(DB806006)
            txtDB806A07.Value = DB806A07
            If DB806B07 = "C" Then
                chkDB806B07.Checked = True
            Else
                chkDB806B07.Checked = False
            End If
            chkDB806008.Checked = DB806008
            cmbDB807001.SelectedValue = DB807001
            txtDB807004.Text = DB807004
            udDB807005.Value = CInt(DB807005)
            udDB807006.Value = CInt(DB807006)
            txtDB807A07.Value = DB807A07
            If DB807B07 = "C" Then
                chkDB807B07.Checked = True
            Else
                chkDB807B07.Checked = False
            End If
            chkDB807008.Checked = DB807008
            cmbDB808001.SelectedValue = DB808001
            txtDB808004.Text = DB808004
            udDB808005.Value = CInt(DB808005)
            udDB808006.Value = CInt(DB808006)
            txtDB808A07.Value = DB808A07
            If DB808B07 = "C" Then
                chkDB808B07.Checked = True
            Else
                chkDB808B07.Checked = False
            End If
            chkDB808008.Checked = DB808008
            cmbDB809001.SelectedValue = DB809001
            txtDB809004.Text = DB809004
            udDB809005.Value = CInt(DB809005)
            udDB809006.Value = CInt(DB809006)
            txtDB809A07.Value = DB809A07
            If DB809B07 = "C" Then
                chkDB809B07.Checked = True
            Else
                chkDB809B07.Checked = False
            End If
            chkDB809008.Checked = DB809008
            ' DB810001 is a single value after the eight repeated rows and is not part of the row
            ' pattern.
            txtDB810001.Value = DB810001
            txtDC001001.Value = DC001001
            chkDC001002.Checked = DC001002
            chkDC001003.Checked = DC001003
            txtDC001004.Value = DC001004
            txtDC001005.Value = DC001005
            txtDC001006.Value = DC001006
            chkDC001007.Checked = DC001007

            '' La stringa DC001008 deve essere di lunghezza 12
            Dim temp12(12) As String

            ' Trim writes back into the form field DC001008, so the stored value itself loses its
            ' outer spaces, not just the copy shown here. Removing leading spaces matters because
            ' each one would otherwise shift every flag one position to the right. Trim of Nothing
            ' yields an empty string, so Mid below always receives a string.
            DC001008 = Trim(DC001008)

            ' temp12 is declared with upper bound 12, giving slots 0 to 12; slot 0 is never used,
            ' so slot n matches checkbox suffix _n. Mid is 1-based and returns an empty string for
            ' a position past the end. A string shorter than 12 therefore leaves the trailing
            ' slots empty, and characters beyond the twelfth are ignored.
            For intI6038 As Integer = 1 To 12
                temp12(intI6038) = Mid(DC001008, intI6038, 1)
            Next

            ' Only the character "1" ticks a box; "0", a space, any other character or an empty
            ' slot clears it. For example, "1010" ticks boxes 1 and 3, clears boxes 2 and 4, and
            ' clears boxes 5 to 12 because those slots are empty. Every box is set explicitly, so
            ' no earlier state survives.
            If temp12(1) = "1" Then
                chkDC001008_1.Checked = True
            Else
                chkDC001008_1.Checked = False
            End If
            If temp12(2) = "1" Then
                chkDC001008_2.Checked = True
            Else
                chkDC001008_2.Checked = False
            End If
            If temp12(3) = "1" Then
                chkDC001008_3.Checked = True
            Else
                chkDC001008_3.Checked = False
            End If
            If temp12(4) = "1" Then
                chkDC001008_4.Checked = True
            Else
                chkDC001008_4.Checked = False
            End If
            If temp12(5) = "1" Then
                chkDC001008_5.Checked = True
            Else
                chkDC001008_5.Checked = False
            End If
            If temp12(6) = "1" Then
                chkDC001008_6.Checked = True
            Else
                chkDC001008_6.Checked = False
            End If
            If temp12(7) = "1" Then
                chkDC001008_7.Checked = True
            Else
                chkDC001008_7.Checked = False
            End If
            If temp12(8) = "1" Then
                chkDC001008_8.Checked = True
            Else
                chkDC001008_8.Checked = False
            End If
            If temp12(9) = "1" Then
                chkDC001008_9.Checked = True
            Else
                chkDC001008_9.Checked = False
            End If
            If temp12(10) = "1" Then
                chkDC001008_10.Checked = True
            Else
                chkDC001008_10.Checked = False
            End If
            If temp12(11) = "1" Then
                chkDC001008_11.Checked = True
            Else
                chkDC001008_11.Checked = False
            End If
            If temp12(12) = "1" Then
                chkDC001008_12.Checked = True
            Else
                chkDC001008_12.Checked = False
            End If

            txtDC001009.Value = DC001009
            txtDC001010.Value = DC001010
            txtDC001011.Value = DC001011
            txtDC001012.Value = DC001012
            ' chkDC001013 is a single Boolean flag, separate from the twelve DC001014 boxes
            ' decoded next.
            chkDC001013.Checked = DC001013

            '' La stringa DC001014 deve essere di lunghezza 12

            DC001014 = Trim(DC001014)

            ' temp12 is reused from the DC001008 decode, but every one of slots 1 to 12 is
            ' overwritten here, so no flag from the previous string carries over. DC001014 was
            ' trimmed in place just above, in the same way as DC001008.
            For intI6073 As Integer = 1 To 12
                temp12(intI6073) = Mid(DC001014, intI6073, 1)
            Next

            ' For "000000000001", slots 1 to 11 hold "0" and are cleared, and slot 12 holds "1",
            ' so only chkDC001014_12 ends up ticked.
            If temp12(1) = "1" Then
                chkDC001014_1.Checked = True
            Else
                chkDC001014_1.Checked = False
            End If
            If temp12(2) = "1" Then
                chkDC001014_2.Checked = True
            Else
                chkDC001014_2.Checked = False
            End If
            If temp12(3) = "1" Then
                chkDC001014_3.Checked = True
            Else
                chkDC001014_3.Checked = False
            End If
            If temp12(4) = "1" Then
                chkDC001014_4.Checked = True
            Else
                chkDC001014_4.Checked = False
            End If
            If temp12(5) = "1" Then
                chkDC001014_5.Checked = True
            Else
                chkDC001014_5.Checked = False
            End If
            If temp12(6) = "1" Then
                chkDC001014_6.Checked = True
            Else
                chkDC001014_6.Checked = False
            End If
            If temp12(7) = "1" Then
                chkDC001014_7.Checked = True
            Else
                chkDC001014_7.Checked = False
            End If
            If temp12(8) = "1" Then
                chkDC001014_8.Checked = True
            Else
                chkDC001014_8.Checked = False
            End If
            If temp12(9) = "1" Then
                chkDC001014_9.Checked = True
            Else
                chkDC001014_9.Checked = False
            End If
            If temp12(10) = "1" Then
                chkDC001014_10.Checked = True
            Else
                chkDC001014_10.Checked = False
            End If
            If temp12(11) = "1" Then
                chkDC001014_11.Checked = True
            Else
                chkDC001014_11.Checked = False
            End If
            If temp12(12) = "1" Then
                chkDC001014_12.Checked = True
            Else
                chkDC001014_12.Checked = False
            End If

            ' These DC fields go to Text, so they are shown exactly as stored, with no formatting
            ' or conversion.
            txtDC001015.Text = DC001015
            txtDC001016.Text = DC001016
            txtDC001017.Text = DC001017
            txtDC001018.Value = DC001018
            txtDC001A19.Value = DC001A19
            txtDC001B19.Value = DC001B19
            txtDC001020.Value = DC001020
            txtDC001021.Value = DC001021
            txtDC001022.Text = DC001022
            txtDC001023.Value = DC001023
            txtDC001024.Value = DC001024
            txtDC001025.Value = DC001025
            txtDC001026.Value = DC001026
            txtDC001027.Value = DC001027
            txtDC001028.Value = DC001028
            txtDC001029.Value = DC001029
            txtDC001030.Value = DC001030
            txtDC001031.Value = DC001031
            txtDC001032.Value = DC001032
            ' chkDC001033 is a lone Boolean flag, kept apart from the twelve-box DC001034 group
            ' that follows.
            chkDC001033.Checked = DC001033

            '' La stringa DC001034 deve essere di lunghezza 12

            DC001034 = Trim(DC001034)

            ' This third and last decode follows the same rules: DC001034 is trimmed in place
            ' above, and all twelve temp12 slots are overwritten before the checks below.
            For intI6112 As Integer = 1 To 12
                temp12(intI6112) = Mid(DC001034, intI6112, 1)
            Next

            ' A string of twelve spaces trims to empty, so every slot is empty and all twelve
            ' DC001034 boxes end up cleared.
            If temp12(1) = "1" Then
                chkDC001034_1.Checked = True
            Else
                chkDC001034_1.Checked = False
            End If
            If temp12(2) = "1" Then
                chkDC001034_2.Checked = True
            Else
                chkDC001034_2.Checked = False
            End If
            If temp12(3) = "1" Then
                chkDC001034_3.Checked = True
            Else
                chkDC001034_3.Checked = False
            End If
            If temp12(4) = "1" Then
                chkDC001034_4.Checked = True
            Else
                chkDC001034_4.Checked = False
            End If
            If temp12(5) = "1" Then
                chkDC001034_5.Checked = True
            Else
                chkDC001034_5.Checked = False
            End If
            If temp12(6) = "1" Then
                chkDC001034_6.Checked = True
            Else
                chkDC001034_6.Checked = False
            End If
            If temp12(7) = "1" Then
                chkDC001034_7.Checked = True
            Else
                chkDC001034_7.Checked = False
            End If
            If temp12(8) = "1" Then
                chkDC001034_8.Checked = True
            Else
                chkDC001034_8.Checked = False
            End If
            If temp12(9) = "1" Then
                chkDC001034_9.Checked = True
            Else
                chkDC001034_9.Checked = False
            End If
            If temp12(10) = "1" Then
                chkDC001034_10.Checked = True
            Else
                chkDC001034_10.Checked = False
            End If
            If temp12(11) = "1" Then
                chkDC001034_11.Checked = True
            Else
                chkDC001034_11.Checked = False
            End If
            If temp12(12) = "1" Then
                chkDC001034_12.Checked = True
            Else
                chkDC001034_12.Checked = False
            End If

            cmbDC001035.SelectedValue = DC001035
            txtDC001036.Text = DC001036
            txtDC001037.Text = DC001037
            txtDC001038.Text = DC001038
            txtDC001039.Text = DC001039
            chkDC001040.Checked = DC001040
            ' The notes box is filled only inside the G block. A call that loads H alone, or one
            ' made while chkQuadroG is unticked, leaves txtAnnotazioni with its previous text.
            txtAnnotazioni.Text = Annotazioni

        End If


    End sub

End Class

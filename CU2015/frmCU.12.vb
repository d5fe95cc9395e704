' Resets and reloads two groups of form controls, G (the DB and DC controls plus the annotations
' box) and H (the AU001 controls), and keeps the chkQuadroG and chkQuadroH boxes in step with the
' optTipoInvio_2 option. SvuotaCampiGH blanks one or both groups. Each module-spinner handler
' works in three steps: it clears its own group, calls RiempiDatiHG with the current ProgressivoCU
' and the chosen module number, then calls RiempiCampiGH for the same group. The option handler
' disables or re-enables both check boxes and calls their CheckedChanged handlers directly, so
' they run even when no event fires.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports CU2015.StringheComuni
Imports CU2015.VariabiliGlobali
Imports MondoAbacoGestioneErrore.BusinessCUG
Imports CU2015.Dati
Imports CU2015.componilXML


Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the controls of one or both groups to empty values: the H flag covers the AU001
    ''' controls and the G flag covers the DB, DC and annotation controls, and passing both flags as
    ''' False changes nothing. Each kind of control gets its own empty value: combo boxes get
    ''' SelectedIndex -1 (no selection), numeric and up-down controls get 0, text boxes get an empty
    ''' string and check boxes are unchecked.
    ''' </summary>
    Private Sub SvuotaCampiGH(G As Boolean, H As Boolean)
        If H Then

            cmbAU001001.SelectedIndex = -1
            txtAU001002.Text = ""
            chkAU001003.Checked = False

            txtAU001004.Value = 0
            txtAU001005.Value = 0
            cmbAU001006.SelectedIndex = -1

            txtAU001007.Value = 0


            txtAU001008.Value = 0
            txtAU001009.Value = 0
            txtAU001010.Value = 0
            txtAU001011.Value = 0
            txtAU001012.Value = 0
            txtAU001013.Value = 0
            txtAU001014.Value = 0
            txtAU001015.Value = 0
            txtAU001016.Value = 0
            txtAU001017.Value = 0
            txtAU001018.Value = 0
            txtAU001019.Value = 0
            txtAU001020.Value = 0
            txtAU001021.Value = 0
            txtAU001022.Value = 0
            txtAU001023.Value = 0


        End If

        If G Then

            txtDB001001.Value = 0
            cmbDB001002.SelectedIndex = -1
            txtDB001003.Value = 0
            txtDB001004.Value = 0
            txtDB001005.Value = 0
            txtDB001006.Value = 0
            txtDB001007.Value = 0
            txtDB001008.Text = ""
            txtDB001009.Text = ""
            chkDB001010.Checked = False
            txtDB001011.Value = 0
            txtDB001012.Value = 0
            txtDB001016.Value = 0
            txtDB001017.Value = 0
            txtDB001019.Value = 0
            txtDB001020.Value = 0
            txtDB001021.Value = 0
            txtDB001023.Value = 0
            txtDB001024.Value = 0
            txtDB001031.Value = 0
            txtDB001032.Value = 0
            txtDB001033.Value = 0
            txtDB001034.Value = 0
            txtDB001035.Value = 0
            txtDB001036.Value = 0
            txtDB001037.Value = 0
            txtDB001038.Value = 0
            txtDB001051.Value = 0
            txtDB001052.Value = 0
            txtDB001053.Value = 0
            txtDB001054.Value = 0
            txtDB001055.Value = 0
            txtDB001056.Value = 0
            txtDB001057.Value = 0
            txtDB001058.Value = 0
            txtDB001061.Value = 0
            txtDB001062.Value = 0
            txtDB001063.Value = 0
            txtDB001064.Value = 0
            txtDB001065.Value = 0
            txtDB001066.Value = 0
            txtDB001067.Value = 0
            txtDB001068.Value = 0
            cmbDB001071.SelectedIndex = -1
            txtDB001072.Value = 0
            cmbDB001073.SelectedIndex = -1
            txtDB001074.Value = 0
            cmbDB001075.SelectedIndex = -1
            txtDB001076.Value = 0
            cmbDB001077.SelectedIndex = -1
            txtDB001078.Value = 0
            cmbDB001079.SelectedIndex = -1
            txtDB001080.Value = 0
            cmbDB001081.SelectedIndex = -1
            txtDB001082.Value = 0
            txtDB001101.Value = 0
            txtDB001102.Value = 0
            txtDB001103.Value = 0
            txtDB001104.Value = 0
            txtDB001105.Value = 0
            txtDB001106.Value = 0
            txtDB001107.Value = 0
            txtDB001108.Value = 0
            txtDB001109.Value = 0
            txtDB001110.Value = 0
            txtDB001111.Value = 0
            txtDB001112.Value = 0
            txtDB001113.Value = 0
            txtDB001114.Value = 0
            cmbDB001115.SelectedIndex = -1
            txtDB001116.Text = ""
            txtDB001117.Value = 0
            txtDB001118.Value = 0
            cmbDB001119.SelectedIndex = -1
            txtDB001120.Value = 0
            txtDB001121.Value = 0
            cmbDB001141.SelectedIndex = -1
            txtDB001142.Value = 0
            txtDB001143.Value = 0
            txtDB001144.Value = 0
            txtDB001145.Text = ""
            txtDB001146.Value = 0
            txtDB001147.Value = 0
            txtDB001148.Value = 0
            txtDB001149.Value = 0
            txtDB001150.Value = 0
            txtDB001151.Value = 0
            txtDB001152.Value = 0
            txtDB001153.Value = 0
            txtDB001161.Value = 0
            txtDB001162.Value = 0
            txtDB001163.Value = 0
            txtDB001164.Value = 0
            chkDB001166.Checked = False
            txtDB001171.Value = 0
            txtDB001172.Value = 0
            txtDB001173.Value = 0
            txtDB001174.Value = 0
            txtDB001175.Value = 0
            txtDB001184.Value = 0
            txtDB001186.Value = 0
            chkDB001191.Checked = False
            cmbDB001192.SelectedIndex = -1
            txtDB001201.Value = 0
            txtDB001202.Value = 0
            txtDB001203.Value = 0
            chkDB001204.Checked = False
            txtDB001205.Value = 0
            txtDB001221.Value = 0
            txtDB001222.Value = 0
            txtDB001223.Value = 0
            txtDB001241.Value = 0
            txtDB001242.Value = 0
            txtDB001243.Value = 0
            txtDB001244.Value = 0
            txtDB001245.Value = 0
            txtDB001246.Value = 0
            txtDB001261.Value = 0
            txtDB001262.Value = 0
            txtDB001263.Value = 0
            txtDB001264.Value = 0
            txtDB001301.Value = 0
            txtDB001302.Value = 0
            txtDB001303.Value = 0
            txtDB001304.Value = 0
            txtDB001305.Text = ""
            txtDB001308.Value = 0
            txtDB001309.Value = 0
            txtDB001310.Value = 0
            txtDB001311.Value = 0
            txtDB001312.Value = 0
            txtDB001313.Value = 0
            txtDB001314.Value = 0
            txtDB001315.Value = 0
            txtDB001316.Value = 0
            txtDB001317.Value = 0
            txtDB001323.Value = 0
            txtDB001324.Value = 0
            chkDB001326.Checked = False
            txtDB001327.Value = 0
            txtDB001328.Value = 0
            txtDB001329.Value = 0
            txtDB001330.Value = 0
            txtDB001331.Value = 0
            txtDB001401.Value = 0
            txtDB001402.Value = 0
            txtDB001403.Value = 0
            txtDB001404.Value = 0
            txtDB001405.Value = 0
            txtDB001406.Value = 0
            txtDB001407.Value = 0
            txtDB001408.Value = 0
            txtDB001409.Value = 0
            txtDB001410.Value = 0
            txtDB001411.Value = 0
            txtDB001412.Value = 0
            txtDB001413.Value = 0
            ' DB802 to DB809 are eight rows of the same seven controls (combo 001, text 004,
            ' up-down 005 and 006, numeric A07, check B07, check 008), while DB801 has only a
            ' check box, a text box and one up-down. A new row must be cleared here with the same
            ' pattern, or it will keep the previous module's values.
            chkDB801001.Checked = False
            txtDB801004.Text = ""
            udDB801005.Value = 0
            cmbDB802001.SelectedIndex = -1
            txtDB802004.Text = ""
            udDB802005.Value = 0
            udDB802006.Value = 0
            txtDB802A07.Value = 0
            chkDB802B07.Checked = False
            chkDB802008.Checked = False
            cmbDB803001.SelectedIndex = -1
            txtDB803004.Text = ""
            udDB803005.Value = 0
            udDB803006.Value = 0
            txtDB803A07.Value = 0
            chkDB803B07.Checked = False
            chkDB803008.Checked = False
            cmbDB804001.SelectedIndex = -1
            txtDB804004.Text = ""
            udDB804005.Value = 0
            udDB804006.Value = 0
            txtDB804A07.Value = 0
            chkDB804B07.Checked = False
            chkDB804008.Checked = False
            cmbDB805001.SelectedIndex = -1
            txtDB805004.Text = ""
            udDB805005.Value = 0
            udDB805006.Value = 0
            txtDB805A07.Value = 0
            chkDB805B07.Checked = False
            chkDB805008.Checked = False
            cmbDB806001.SelectedIndex = -1
            txtDB806004.Text = ""
            udDB806005.Value = 0
            udDB806006.Value = 0
            txtDB806A07.Value = 0
            chkDB806B07.Checked = False
            chkDB806008.Checked = False
            cmbDB807001.SelectedIndex = -1
            txtDB807004.Text = ""
            udDB807005.Value = 0
            udDB807006.Value = 0
            txtDB807A07.Value = 0
            chkDB807B07.Checked = False
            chkDB807008.Checked = False
            cmbDB808001.SelectedIndex = -1
            txtDB808004.Text = ""
            udDB808005.Value = 0
            udDB808006.Value = 0
            txtDB808A07.Value = 0
            chkDB808B07.Checked = False
            chkDB808008.Checked = False
            cmbDB809001.SelectedIndex = -1
            txtDB809004.Text = ""
            udDB809005.Value = 0
            udDB809006.Value = 0
            txtDB809A07.Value = 0
            chkDB809B07.Checked = False
            chkDB809008.Checked = False
            txtDB810001.Value = 0
            txtDC001001.Value = 0
            chkDC001002.Checked = False
            chkDC001003.Checked = False
            txtDC001004.Value = 0
            txtDC001005.Value = 0
            txtDC001006.Value = 0
            chkDC001007.Checked = False
            ' The twelve check boxes _1 to _12 under DC001008 are cleared one by one, as are the
            ' matching sets of twelve under DC001014 and DC001034 below. A box added to any of
            ' these sets needs its own line here.
            chkDC001008_1.Checked = False
            chkDC001008_2.Checked = False
            chkDC001008_3.Checked = False
            chkDC001008_4.Checked = False
            chkDC001008_5.Checked = False
            chkDC001008_6.Checked = False
            chkDC001008_7.Checked = False
            chkDC001008_8.Checked = False
            chkDC001008_9.Checked = False
            chkDC001008_10.Checked = False
            chkDC001008_11.Checked = False
            chkDC001008_12.Checked = False
            txtDC001009.Value = 0
            txtDC001010.Value = 0
            txtDC001011.Value = 0
            txtDC001012.Value = 0
            chkDC001013.Checked = False
            chkDC001014_1.Checked = False
            chkDC001014_2.Checked = False
            chkDC001014_3.Checked = False
            chkDC001014_4.Checked = False
            chkDC001014_5.Checked = False
            chkDC001014_6.Checked = False
            chkDC001014_7.Checked = False
            chkDC001014_8.Checked = False
            chkDC001014_9.Checked = False
            chkDC001014_10.Checked = False
            chkDC001014_11.Checked = False
            chkDC001014_12.Checked = False
            txtDC001015.Text = ""
            txtDC001016.Text = ""
            txtDC001017.Text = ""
            txtDC001018.Value = 0
            txtDC001A19.Value = 0
            txtDC001B19.Value = 0
            txtDC001020.Value = 0
            txtDC001021.Value = 0
            txtDC001022.Text = ""
            txtDC001023.Value = 0
            txtDC001024.Value = 0
            txtDC001025.Value = 0
            txtDC001026.Value = 0
            txtDC001027.Value = 0
            txtDC001028.Value = 0
            txtDC001029.Value = 0
            txtDC001030.Value = 0
            txtDC001031.Value = 0
            txtDC001032.Value = 0
            chkDC001033.Checked = False
            chkDC001034_1.Checked = False
            chkDC001034_2.Checked = False
            chkDC001034_3.Checked = False
            chkDC001034_4.Checked = False
            chkDC001034_5.Checked = False
            chkDC001034_6.Checked = False
            chkDC001034_7.Checked = False
            chkDC001034_8.Checked = False
            chkDC001034_9.Checked = False
            chkDC001034_10.Checked = False
            chkDC001034_11.Checked = False
            chkDC001034_12.Checked = False
            cmbDC001035.SelectedIndex = -1
            txtDC001036.Text = ""
            txtDC001037.Text = ""
            txtDC001038.Text = ""
            txtDC001039.Text = ""
            chkDC001040.Checked = False
            ' Only the G branch clears the annotations box, so changing the H module leaves the
            ' annotations as they were, while changing the G module blanks them.
            txtAnnotazioni.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Runs whenever the G module spinner changes, including changes made from code, and switches
    ''' the G controls to the chosen module by clearing, loading and refilling them in that order.
    ''' Because the clear comes first, any G control that the refill does not set shows an empty
    ''' value instead of the previous module's value.
    ''' </summary>
    Private Sub udNModuliG_ValueChanged(sender As Object, e As System.EventArgs) Handles udNModuliG.ValueChanged
        SvuotaCampiGH(True, False)
        ' RiempiDatiHG takes the H flag and H module number before the G ones, the reverse of the
        ' flag order in SvuotaCampiGH. Here H is off with module 0 and G is on with the spinner's
        ' value; for example, moving the spinner to 3 passes (ProgressivoCU, False, 0, True, 3).
        RiempiDatiHG(ProgressivoCU, False, 0, True, udNModuliG.Value)
        ' RiempiCampiGH takes its flags in the same G, H order as SvuotaCampiGH, so (True, False)
        ' refills only the G controls.
        RiempiCampiGH(True, False)
    End Sub

    ''' <summary>
    ''' Works like the G handler but for the H module spinner: only the AU001 controls and the H
    ''' arguments are involved, so the G controls and the annotations keep their values.
    ''' </summary>
    Private Sub udNModuliH_ValueChanged(sender As Object, e As System.EventArgs) Handles udNModuliH.ValueChanged
        SvuotaCampiGH(False, True)
        ' The H flag and module number go in the second and third arguments; for example, with the
        ' H spinner at 2 the call is (ProgressivoCU, True, 2, False, 0).
        RiempiDatiHG(ProgressivoCU, True, udNModuliH.Value, False, 0)
        RiempiCampiGH(False, True)
    End Sub
    ''' <summary>
    ''' Fires both when optTipoInvio_2 becomes checked and when it becomes unchecked, so one of the
    ''' two branches runs on every switch to or from this option.
    ''' </summary>
    Private Sub optTipoInvio_2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optTipoInvio_2.CheckedChanged
        If optTipoInvio_2.Checked = True Then
            ' Setting Checked to False raises CheckedChanged only if the box was checked, and
            ' changing Enabled raises no CheckedChanged at all. The handler is therefore also
            ' called directly so that it always runs, which means it runs twice when the box was
            ' checked. The direct calls pass Nothing for sender and e, so the G and H handlers
            ' must not depend on either argument.
            chkQuadroG.Checked = False
            chkQuadroG.Enabled = False
            chkQuadroG_CheckedChanged(Nothing, Nothing)
            chkQuadroH.Checked = False
            chkQuadroH.Enabled = False
            chkQuadroH_CheckedChanged(Nothing, Nothing)
        Else
            ' Re-enabling leaves Checked unchanged, so a box that was cleared while option 2 was
            ' selected stays unchecked until the user ticks it again. The handler is still called
            ' so that it runs with the box in its new enabled state.
            chkQuadroG.Enabled = True
            chkQuadroG_CheckedChanged(Nothing, Nothing)
            chkQuadroH.Enabled = True
            chkQuadroH_CheckedChanged(Nothing, Nothing)
        End If

    End Sub
End Class

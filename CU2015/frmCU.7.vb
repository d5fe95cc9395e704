Imports System.Windows.Forms
Imports System.Data.OleDb
Imports ZallaFenGestioneErrore.clsGestioneErrori
Imports RegistrazioneCU2015.clsRegistrazioneCU


Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the form into basModulo for storage and printing. Every assignment overwrites and
    ''' nothing is cleared first. A section whose box is not ticked is skipped below and keeps
    ''' whatever basModulo already held for it. The exceptions are the module counts and
    ''' Dato(26)/Dato(27), which are set to 0.
    ''' </summary>
    Private Sub Salva()
        ' Set unconditionally on every save, before any field is read.
        basModulo.Dato(0) = "1"

        ' Inserire qui il codice che deve essere eseguito una volta che l'utente 
        ' ha inserito i dati.
        basModulo.Dato(1) = txtCF.text
        ' Text boxes are copied exactly as typed, with no trimming, length check or format check.
        ' Leading or trailing spaces and empty strings therefore reach basModulo unchanged, and
        ' any checking has to happen outside this method.
        basModulo.Dato(2) = txtCOGNOME.text
        ' Each value is identified by its Dato index, not by the control it came from. Moving a
        ' control to a different index changes what is stored where for every reader of basModulo.
        basModulo.Dato(3) = txtNOME.text
        ' This uses = Nothing rather than Is Nothing. In VB an empty string or a zero value also
        ' compares equal to Nothing, so either one lands in the default branch here.
        If cmbSESSO.SelectedValue = Nothing Then
            ' The "" written here looks the same as a combo whose selected value is itself "".
            ' Code that reads Dato(4) later cannot tell "nothing chosen" from "empty value
            ' chosen".
            basModulo.Dato(4) = ""
        Else
            ' SelectedValue is assigned with no explicit conversion. The slot receives whatever
            ' the combo's bound value member yields, after VB's implicit conversion to the element
            ' type of Dato.
            basModulo.Dato(4) = cmbSESSO.SelectedValue
        End If
        ' The date is stored as the box's text and is not parsed. Its format is whatever the box
        ' holds, and no date conversion or range check happens in Salva.
        basModulo.Dato(5) = txtDATANASCITA.Text
        basModulo.Dato(6) = txtCOMUNENASCITA.text
        basModulo.Dato(7) = txtPRNASCITA.text
        ' Dato(8), Dato(9) and Dato(10) each come from their own combo and each falls back to ""
        ' independently. A cleared combo therefore blanks only its own slot.
        If cmbCATECORIEPARTICOLARI.SelectedValue = Nothing Then
            basModulo.Dato(8) = ""
        Else
            basModulo.Dato(8) = cmbCATECORIEPARTICOLARI.SelectedValue
        End If
        If cmbEVENTIECCEZ.SelectedValue = Nothing Then
            basModulo.Dato(9) = ""
        Else
            basModulo.Dato(9) = cmbEVENTIECCEZ.SelectedValue
        End If
        If cmbCASIDIESCLUSIONE.SelectedValue = Nothing Then
            basModulo.Dato(10) = ""
        Else
            basModulo.Dato(10) = cmbCASIDIESCLUSIONE.SelectedValue
        End If
        ' Dato(11) to Dato(13) and Dato(14) to Dato(16) are filled in the same order from matching
        ' boxes. Every slot from Dato(0) to Dato(30) is written in this method, so a new value
        ' needs an index beyond 30.
        basModulo.Dato(11) = txtCOMUNE2014.text
        basModulo.Dato(12) = txtPR2014.text
        basModulo.Dato(13) = txtCODICECOMUNE2014.text
        basModulo.Dato(14) = txtCOMUNE2015.text
        basModulo.Dato(15) = txtPR2015.text
        basModulo.Dato(16) = txtCODICECOMUNE2015.text
        ' Dato(17) to Dato(20) are plain text copies. Only the combo-backed slots in this method
        ' go through the Nothing test and its "" fallback.
        basModulo.Dato(17) = txtRCF.text
        basModulo.Dato(18) = txtECF.text
        basModulo.Dato(19) = txtELOCALITA.text
        basModulo.Dato(20) = txtEINDIRIZZO.text
        ' Dato(21) is the last combo-backed Dato slot, and like the others it gets "" when the
        ' combo has no usable selection.
        If cmbECODICESTATO.SelectedValue = Nothing Then
            basModulo.Dato(21) = ""
        Else
            basModulo.Dato(21) = cmbECODICESTATO.SelectedValue
        End If
        ' Dato(22) and Dato(23) hold the two boxes that decide below which sections are copied.
        ' chkQuadroG gates the DB/DC fields and chkQuadroH gates the AU fields, so the letters do
        ' not match the field prefixes.
        basModulo.Dato(22) = chkQuadroG.Checked
        ' Checked is a Boolean, so Dato(22) and Dato(23) receive True or False. Most neighbouring
        ' slots receive text from boxes.
        basModulo.Dato(23) = chkQuadroH.Checked
        ' DatoAnomaloDettagli is read as it stands at the moment Salva runs. Whatever fills it
        ' must already have done so, or a stale value is saved with the rest of the form.
        basModulo.Dato(24) = DatoAnomaloDettagli
        'Aggiunta Ottobre 2016  per Agenzia Entrate
        basModulo.Dato(25) = txtORDINEINTERNO.Text
        'FINE Aggiunta Ottobre 2016  per Agenzia Entrate
        If chkQuadroG.Checked Then
            ' Dato(26) takes the up-down's Maximum, while NModuloQG takes its current Value. These
            ' are different properties and can hold different numbers, e.g. Maximum 3 with Value
            ' 1, so keep them apart.
            basModulo.Dato(26) = udNModuliG.Maximum
            basModulo.NModuloQG = udNModuliG.Value
        Else
            ' With the box clear both are 0, so 0 stands for no modules of this section.
            basModulo.Dato(26) = 0
            basModulo.NModuloQG = 0
        End If
        If chkQuadroH.Checked Then
            ' The H section follows the same split as G. For example, an up-down with Maximum 2
            ' and Value 1 stores 2 in Dato(27) and 1 in NModuloQH.
            basModulo.Dato(27) = udNModuliH.Maximum
            basModulo.NModuloQH = udNModuliH.Value
        Else
            basModulo.Dato(27) = 0
            basModulo.NModuloQH = 0
        End If
        ' With the group hidden, fixed values are written whatever the option buttons and protocol
        ' boxes contain.
        If grpTIPOINVIO.Visible = False Then
            basModulo.Dato(28) = "0"
            basModulo.Dato(29) = "0"
            basModulo.Dato(30) = "000000"
        Else
            ' Dato(28) stays "0" when neither option is ticked. If both were ticked, "2" would win
            ' because it is tested last.
            basModulo.Dato(28) = "0"
            ' Each test can only replace the "0" default set just above. Dato(28) therefore always
            ' ends as "0", "1" or "2" in this branch.
            If optTipoInvio_1.Checked Then
                basModulo.Dato(28) = "1"
            End If
            If optTipoInvio_2.Checked Then
                basModulo.Dato(28) = "2"
            End If

            ' The protocol texts are copied exactly as typed, even when Dato(28) is still "0".
            ' Only the hidden branch writes the six-character "000000".
            basModulo.Dato(29) = txtPROTOCOLLO_SOST_ANN.Text
            ' Dato(29) and Dato(30) are not compared with Dato(28) here. A "1" or "2" with empty
            ' protocol boxes is stored as is.
            basModulo.Dato(30) = txtPROTOCOLLO.Text
        End If
        ' The AU fields are copied only when chkQuadroH is ticked; otherwise their earlier
        ' basModulo values stay.
        If chkQuadroH.Checked = True Then
            If cmbAU001001.SelectedValue = Nothing Then
                basModulo.AU001001 = ""
            Else
                basModulo.AU001001 = cmbAU001001.SelectedValue
            End If
            ' AU001002 is read through Text, while the AU boxes after it are read through Value.
            ' Keep the same property if the control is replaced, or basModulo will receive a
            ' different kind of value.
            basModulo.AU001002 = txtAU001002.text
            ' AU001003 takes the checkbox's Boolean directly, unlike the B07 boxes of the DB
            ' blocks further down.
            basModulo.AU001003 = chkAU001003.Checked

            ' From AU001004 on, each box is read through Value. These assignments do not depend on
            ' each other, so their order can change without affecting the result.
            basModulo.AU001004 = txtAU001004.Value
            basModulo.AU001005 = txtAU001005.Value
            ' Combos that feed numeric fields fall back to 0, and those that feed text fields
            ' (AU001001 above) fall back to "". Keep that pairing when adding a combo, or the
            ' wrong type reaches basModulo.
            If cmbAU001006.SelectedValue = Nothing Then
                basModulo.AU001006 = 0
            Else
                basModulo.AU001006 = cmbAU001006.SelectedValue
            End If
            ' AU001007 to AU001023 are seventeen consecutive Value copies with no fallback.
            ' Whatever each control's Value holds, zero included, is stored.
            basModulo.AU001007 = txtAU001007.Value
            basModulo.AU001008 = txtAU001008.Value
            basModulo.AU001009 = txtAU001009.Value
            basModulo.AU001010 = txtAU001010.Value
            basModulo.AU001011 = txtAU001011.Value
            basModulo.AU001012 = txtAU001012.Value
            basModulo.AU001013 = txtAU001013.Value
            basModulo.AU001014 = txtAU001014.Value
            basModulo.AU001015 = txtAU001015.Value
            basModulo.AU001016 = txtAU001016.Value
            basModulo.AU001017 = txtAU001017.Value
            basModulo.AU001018 = txtAU001018.Value
            basModulo.AU001019 = txtAU001019.Value
            basModulo.AU001020 = txtAU001020.Value
            basModulo.AU001021 = txtAU001021.Value
            basModulo.AU001022 = txtAU001022.Value
            ' AU001023 is the last AU code. Every AU field is copied one to one from a single
            ' control, and none is built from several controls as DC001008 is.
            basModulo.AU001023 = txtAU001023.Value
        End If

        ' The DB and DC fields, and Annotazioni at the end, are copied only when chkQuadroG is
        ' ticked.
        If chkQuadroG.Checked = True Then
            basModulo.DB001001 = txtDB001001.Value
            ' Numeric DB codes default to 0. DB001115, DB001192 and the 80x001 codes default to ""
            ' instead.
            If cmbDB001002.SelectedValue = Nothing Then
                basModulo.DB001002 = 0
            Else
                basModulo.DB001002 = cmbDB001002.SelectedValue
            End If
            basModulo.DB001003 = txtDB001003.Value
            basModulo.DB001004 = txtDB001004.Value
            basModulo.DB001005 = txtDB001005.Value
            basModulo.DB001006 = txtDB001006.Value
            basModulo.DB001007 = txtDB001007.Value
            ' DB001008 and DB001009 are read through Text, unlike the Value copies around them, so
            ' basModulo gets these boxes' raw text.
            basModulo.DB001008 = txtDB001008.Text
            basModulo.DB001009 = txtDB001009.Text
            ' DB001010 stores the checkbox's Boolean. DB001166, DB001191, DB001204 and DB001326
            ' further down follow the same pattern.
            basModulo.DB001010 = chkDB001010.Checked
            ' The DB codes written here are not contiguous, for example 012 is followed by 016 and
            ' 024 by 031. Salva writes exactly the codes listed in this block and no others.
            basModulo.DB001011 = txtDB001011.Value
            basModulo.DB001012 = txtDB001012.Value
            basModulo.DB001016 = txtDB001016.Value
            basModulo.DB001017 = txtDB001017.Value
            basModulo.DB001019 = txtDB001019.Value
            basModulo.DB001020 = txtDB001020.Value
            basModulo.DB001021 = txtDB001021.Value
            basModulo.DB001023 = txtDB001023.Value
            basModulo.DB001024 = txtDB001024.Value
            basModulo.DB001031 = txtDB001031.Value
            basModulo.DB001032 = txtDB001032.Value
            basModulo.DB001033 = txtDB001033.Value
            basModulo.DB001034 = txtDB001034.Value
            basModulo.DB001035 = txtDB001035.Value
            basModulo.DB001036 = txtDB001036.Value
            basModulo.DB001037 = txtDB001037.Value
            basModulo.DB001038 = txtDB001038.Value
            basModulo.DB001051 = txtDB001051.Value
            basModulo.DB001052 = txtDB001052.Value
            basModulo.DB001053 = txtDB001053.Value
            basModulo.DB001054 = txtDB001054.Value
            basModulo.DB001055 = txtDB001055.Value
            basModulo.DB001056 = txtDB001056.Value
            basModulo.DB001057 = txtDB001057.Value
            basModulo.DB001058 = txtDB001058.Value
            basModulo.DB001061 = txtDB001061.Value
            basModulo.DB001062 = txtDB001062.Value
            basModulo.DB001063 = txtDB001063.Value
            basModulo.DB001064 = txtDB001064.Value
            basModulo.DB001065 = txtDB001065.Value
            basModulo.DB001066 = txtDB001066.Value
            basModulo.DB001067 = txtDB001067.Value
            basModulo.DB001068 = txtDB001068.Value
            ' From 071 to 082 the codes alternate in pairs: 071/072, 073/074 and so on up to
            ' 081/082. In each pair a combo on the odd code falls back to 0 and a Value copy
            ' follows on the even code.
            If cmbDB001071.SelectedValue = Nothing Then
                basModulo.DB001071 = 0
            Else
                basModulo.DB001071 = cmbDB001071.SelectedValue
            End If
            basModulo.DB001072 = txtDB001072.Value
            If cmbDB001073.SelectedValue = Nothing Then
                basModulo.DB001073 = 0
            Else
                basModulo.DB001073 = cmbDB001073.SelectedValue
            End If
            basModulo.DB001074 = txtDB001074.Value
            If cmbDB001075.SelectedValue = Nothing Then
                basModulo.DB001075 = 0
            Else
                basModulo.DB001075 = cmbDB001075.SelectedValue
            End If
            basModulo.DB001076 = txtDB001076.Value
            If cmbDB001077.SelectedValue = Nothing Then
                basModulo.DB001077 = 0
            Else
                basModulo.DB001077 = cmbDB001077.SelectedValue
            End If
            basModulo.DB001078 = txtDB001078.Value
            If cmbDB001079.SelectedValue = Nothing Then
                basModulo.DB001079 = 0
            Else
                basModulo.DB001079 = cmbDB001079.SelectedValue
            End If
            basModulo.DB001080 = txtDB001080.Value
            If cmbDB001081.SelectedValue = Nothing Then
                basModulo.DB001081 = 0
            Else
                basModulo.DB001081 = cmbDB001081.SelectedValue
            End If
            basModulo.DB001082 = txtDB001082.Value
            basModulo.DB001101 = txtDB001101.Value
            basModulo.DB001102 = txtDB001102.Value
            basModulo.DB001103 = txtDB001103.Value
            basModulo.DB001104 = txtDB001104.Value
            basModulo.DB001105 = txtDB001105.Value
            basModulo.DB001106 = txtDB001106.Value
            basModulo.DB001107 = txtDB001107.Value
            basModulo.DB001108 = txtDB001108.Value
            basModulo.DB001109 = txtDB001109.Value
            basModulo.DB001110 = txtDB001110.Value
            basModulo.DB001111 = txtDB001111.Value
            basModulo.DB001112 = txtDB001112.Value
            basModulo.DB001113 = txtDB001113.Value
            basModulo.DB001114 = txtDB001114.Value
            If cmbDB001115.SelectedValue = Nothing Then
                basModulo.DB001115 = ""
            Else
                basModulo.DB001115 = cmbDB001115.SelectedValue
            End If

            ' DB001116 is read through Text, as are DB001008, DB001009, DB001145 and DB001305.
            ' Every other DB001 box in this block goes through Value.
            basModulo.DB001116 = txtDB001116.text
            basModulo.DB001117 = txtDB001117.Value
            basModulo.DB001118 = txtDB001118.Value
            ' DB001119 and DB001141 return to the numeric 0 fallback after the "" used for
            ' DB001115 just above.
            If cmbDB001119.SelectedValue = Nothing Then
                basModulo.DB001119 = 0
            Else
                basModulo.DB001119 = cmbDB001119.SelectedValue
            End If
            basModulo.DB001120 = txtDB001120.Value
            basModulo.DB001121 = txtDB001121.Value
            If cmbDB001141.SelectedValue = Nothing Then
                basModulo.DB001141 = 0
            Else
                basModulo.DB001141 = cmbDB001141.SelectedValue
            End If
            basModulo.DB001142 = txtDB001142.Value
            basModulo.DB001143 = txtDB001143.Value
            basModulo.DB001144 = txtDB001144.Value
            basModulo.DB001145 = txtDB001145.Text
            basModulo.DB001146 = txtDB001146.Value
            basModulo.DB001147 = txtDB001147.Value
            basModulo.DB001148 = txtDB001148.Value
            basModulo.DB001149 = txtDB001149.Value
            basModulo.DB001150 = txtDB001150.Value
            basModulo.DB001151 = txtDB001151.Value
            basModulo.DB001152 = txtDB001152.Value
            basModulo.DB001153 = txtDB001153.Value
            basModulo.DB001161 = txtDB001161.Value
            basModulo.DB001162 = txtDB001162.Value
            basModulo.DB001163 = txtDB001163.Value
            basModulo.DB001164 = txtDB001164.Value
            basModulo.DB001166 = chkDB001166.Checked
            basModulo.DB001171 = txtDB001171.Value
            basModulo.DB001172 = txtDB001172.Value
            basModulo.DB001173 = txtDB001173.Value
            basModulo.DB001174 = txtDB001174.Value
            basModulo.DB001175 = txtDB001175.Value
            basModulo.DB001184 = txtDB001184.Value
            basModulo.DB001186 = txtDB001186.Value
            basModulo.DB001191 = chkDB001191.Checked
            If cmbDB001192.SelectedValue = Nothing Then
                basModulo.DB001192 = ""
            Else
                basModulo.DB001192 = cmbDB001192.SelectedValue
            End If
            basModulo.DB001201 = txtDB001201.Value
            basModulo.DB001202 = txtDB001202.Value
            basModulo.DB001203 = txtDB001203.Value
            basModulo.DB001204 = chkDB001204.Checked
            basModulo.DB001205 = txtDB001205.Value
            basModulo.DB001221 = txtDB001221.Value
            basModulo.DB001222 = txtDB001222.Value
            basModulo.DB001223 = txtDB001223.Value
            basModulo.DB001241 = txtDB001241.Value
            basModulo.DB001242 = txtDB001242.Value
            basModulo.DB001243 = txtDB001243.Value
            basModulo.DB001244 = txtDB001244.Value
            basModulo.DB001245 = txtDB001245.Value
            basModulo.DB001246 = txtDB001246.Value
            basModulo.DB001261 = txtDB001261.Value
            basModulo.DB001262 = txtDB001262.Value
            basModulo.DB001263 = txtDB001263.Value
            basModulo.DB001264 = txtDB001264.Value
            basModulo.DB001301 = txtDB001301.Value
            basModulo.DB001302 = txtDB001302.Value
            basModulo.DB001303 = txtDB001303.Value
            basModulo.DB001304 = txtDB001304.Value
            basModulo.DB001305 = txtDB001305.Text
            basModulo.DB001308 = txtDB001308.Value
            basModulo.DB001309 = txtDB001309.Value
            basModulo.DB001310 = txtDB001310.Value
            basModulo.DB001311 = txtDB001311.Value
            basModulo.DB001312 = txtDB001312.Value
            basModulo.DB001313 = txtDB001313.Value
            basModulo.DB001314 = txtDB001314.Value
            basModulo.DB001315 = txtDB001315.Value
            basModulo.DB001316 = txtDB001316.Value
            basModulo.DB001317 = txtDB001317.Value
            basModulo.DB001323 = txtDB001323.Value
            basModulo.DB001324 = txtDB001324.Value
            basModulo.DB001326 = chkDB001326.Checked
            basModulo.DB001327 = txtDB001327.Value
            basModulo.DB001328 = txtDB001328.Value
            basModulo.DB001329 = txtDB001329.Value
            basModulo.DB001330 = txtDB001330.Value
            basModulo.DB001331 = txtDB001331.Value
            basModulo.DB001401 = txtDB001401.Value
            basModulo.DB001402 = txtDB001402.Value
            basModulo.DB001403 = txtDB001403.Value
            basModulo.DB001404 = txtDB001404.Value
            basModulo.DB001405 = txtDB001405.Value
            basModulo.DB001406 = txtDB001406.Value
            basModulo.DB001407 = txtDB001407.Value
            basModulo.DB001408 = txtDB001408.Value
            basModulo.DB001409 = txtDB001409.Value
            basModulo.DB001410 = txtDB001410.Value
            basModulo.DB001411 = txtDB001411.Value
            basModulo.DB001412 = txtDB001412.Value
            basModulo.DB001413 = txtDB001413.Value
            ' Block 801 has only a flag, a text and one up-down value. Blocks 802 to 809 below
            ' share one layout: combo 001, text 004, up-downs 005 and 006, value A07, checkbox
            ' B07, flag 008. A change to one block usually belongs in all eight.
            basModulo.DB801001 = chkDB801001.Checked
            ' DB801004 is read through Text and DB801005 through the up-down's Value, matching the
            ' 004 and 005 slots of the blocks that follow.
            basModulo.DB801004 = txtDB801004.Text
            basModulo.DB801005 = udDB801005.Value
            If cmbDB802001.SelectedValue = Nothing Then
                basModulo.DB802001 = ""
            Else
                basModulo.DB802001 = cmbDB802001.SelectedValue
            End If
            basModulo.DB802004 = txtDB802004.Text
            ' The 005 and 006 values come from up-downs read through Value. Each is the control's
            ' current number, not its Maximum as in Dato(26) and Dato(27).
            basModulo.DB802005 = udDB802005.Value
            basModulo.DB802006 = udDB802006.Value
            ' A07 is read through Value even though its control has the txt prefix.
            basModulo.DB802A07 = txtDB802A07.Value
            ' B07 is stored as the letter "C" or an empty string, not as a Boolean, unlike the 008
            ' flag that follows.
            If chkDB802B07.Checked Then
                basModulo.DB802B07 = "C"
            Else
                basModulo.DB802B07 = ""
            End If

            basModulo.DB802008 = chkDB802008.Checked
            ' Block 803 repeats block 802 with only the block number changed. A wrong digit in one
            ' prefix would copy one block's control into another block's field, so check that both
            ' sides of every assignment carry the same block number.
            If cmbDB803001.SelectedValue = Nothing Then
                basModulo.DB803001 = ""
            Else
                basModulo.DB803001 = cmbDB803001.SelectedValue
            End If
            basModulo.DB803004 = txtDB803004.Text
            basModulo.DB803005 = udDB803005.Value
            basModulo.DB803006 = udDB803006.Value
            basModulo.DB803A07 = txtDB803A07.Value
            If chkDB803B07.Checked Then
                basModulo.DB803B07 = "C"
            Else
                basModulo.DB803B07 = ""
            End If

            basModulo.DB803008 = chkDB803008.Checked
            If cmbDB804001.SelectedValue = Nothing Then
                basModulo.DB804001 = ""
            Else
                basModulo.DB804001 = cmbDB804001.SelectedValue
            End If
            basModulo.DB804004 = txtDB804004.Text
            basModulo.DB804005 = udDB804005.Value
            basModulo.DB804006 = udDB804006.Value
            basModulo.DB804A07 = txtDB804A07.Value
            If chkDB804B07.Checked Then
                basModulo.DB804B07 = "C"
            Else
                basModulo.DB804B07 = ""
            End If

            basModulo.DB804008 = chkDB804008.Checked
            If cmbDB805001.SelectedValue = Nothing Then
                basModulo.DB805001 = ""
            Else
                basModulo.DB805001 = cmbDB805001.SelectedValue
            End If
            basModulo.DB805004 = txtDB805004.Text
            basModulo.DB805005 = udDB805005.Value
            basModulo.DB805006 = udDB805006.Value
            basModulo.DB805A07 = txtDB805A07.Value
            If chkDB805B07.Checked Then
                basModulo.DB805B07 = "C"
            Else
                basModulo.DB805B07 = ""
            End If

            basModulo.DB805008 = chkDB805008.Checked
            If cmbDB806001.SelectedValue = Nothing Then
                basModulo.DB806001 = ""
            Else
                basModulo.DB806001 = cmbDB806001.SelectedValue
            End If
            basModulo.DB806004 = txtDB806004.Text
            basModulo.DB806005 = udDB806005.Value
            basModulo.DB806006 = udDB806006.Value
            basModulo.DB806A07 = txtDB806A07.Value
            If chkDB806B07.Checked Then
                basModulo.DB806B07 = "C"
            Else
                basModulo.DB806B07 = ""
            End If

            basModulo.DB806008 = chkDB806008.Checked
            If cmbDB807001.SelectedValue = Nothing Then
                basModulo.DB807001 = ""
            Else
                basModulo.DB807001 = cmbDB807001.SelectedValue
            End If
            basModulo.DB807004 = txtDB807004.Text
            basModulo.DB807005 = udDB807005.Value
            basModulo.DB807006 = udDB807006.Value
            basModulo.DB807A07 = txtDB807A07.Value
            If chkDB807B07.Checked Then
                basModulo.DB807B07 = "C"
            Else
                basModulo.DB807B07 = ""
            End If

            basModulo.DB807008 = chkDB807008.Checked

            If cmbDB808001.SelectedValue = Nothing Then
                basModulo.DB808001 = ""
            Else
                basModulo.DB808001 = cmbDB808001.SelectedValue
            End If
            basModulo.DB808004 = txtDB808004.Text
            basModulo.DB808005 = udDB808005.Value
            basModulo.DB808006 = udDB808006.Value
            basModulo.DB808A07 = txtDB808A07.Value
            If chkDB808B07.Checked Then
                basModulo.DB808B07 = "C"
            Else
                basModulo.DB808B07 = ""
            End If

            basModulo.DB808008 = chkDB808008.Checked
            If cmbDB809001.SelectedValue = Nothing Then
                basModulo.DB809001 = ""
            Else
                basModulo.DB809001 = cmbDB809001.SelectedValue
            End If
            basModulo.DB809004 = txtDB809004.Text
            basModulo.DB809005 = udDB809005.Value
            basModulo.DB809006 = udDB809006.Value
            basModulo.DB809A07 = txtDB809A07.Value
            If chkDB809B07.Checked Then
                basModulo.DB809B07 = "C"
            Else
                basModulo.DB809B07 = ""
            End If
            ' DB809008 closes the last repeated block. Blocks 802 to 809 hold eight blocks of
            ' seven assignments each, 56 in all.
            basModulo.DB809008 = chkDB809008.Checked
            ' 810 is a single value, outside the repeated block layout.
            basModulo.DB810001 = txtDB810001.Value
            ' DC001001 begins the DC codes, still inside the chkQuadroG test. They mix Value
            ' copies, checkbox Booleans, text copies and three strings built from rows of
            ' checkboxes.
            basModulo.DC001001 = txtDC001001.Value
            ' DC001002 and DC001003 store Booleans directly. The checkbox rows below are instead
            ' turned into "0"/"1" characters.
            basModulo.DC001002 = chkDC001002.Checked
            basModulo.DC001003 = chkDC001003.Checked
            basModulo.DC001004 = txtDC001004.Value
            basModulo.DC001005 = txtDC001005.Value
            basModulo.DC001006 = txtDC001006.Value
            basModulo.DC001007 = chkDC001007.Checked
            ' The array is declared with upper bound 12, so it has 13 slots. Slot 0 is never
            ' written or read; the loops use 1 to 12. The same array is reused for DC001008,
            ' DC001014 and DC001034. That is correct only because each group rewrites all twelve
            ' slots before concatenating. A group that skipped a slot would carry over the
            ' previous group's digit.
            Dim vetVARIAZIONEDOMICILIO(12) As String
            ' Checkbox chkDC001008_n goes to slot n, for n from 1 to 12. A ticked box gives "1"
            ' and a clear one "0".
            If chkDC001008_1.Checked Then
                vetVARIAZIONEDOMICILIO(1) = "1"
            Else
                vetVARIAZIONEDOMICILIO(1) = "0"
            End If
            If chkDC001008_2.Checked Then
                vetVARIAZIONEDOMICILIO(2) = "1"
            Else
                vetVARIAZIONEDOMICILIO(2) = "0"
            End If
            If chkDC001008_3.Checked Then
                vetVARIAZIONEDOMICILIO(3) = "1"
            Else
                vetVARIAZIONEDOMICILIO(3) = "0"
            End If
            If chkDC001008_4.Checked Then
                vetVARIAZIONEDOMICILIO(4) = "1"
            Else
                vetVARIAZIONEDOMICILIO(4) = "0"
            End If
            If chkDC001008_5.Checked Then
                vetVARIAZIONEDOMICILIO(5) = "1"
            Else
                vetVARIAZIONEDOMICILIO(5) = "0"
            End If
            If chkDC001008_6.Checked Then
                vetVARIAZIONEDOMICILIO(6) = "1"
            Else
                vetVARIAZIONEDOMICILIO(6) = "0"
            End If
            If chkDC001008_7.Checked Then
                vetVARIAZIONEDOMICILIO(7) = "1"
            Else
                vetVARIAZIONEDOMICILIO(7) = "0"
            End If
            If chkDC001008_8.Checked Then
                vetVARIAZIONEDOMICILIO(8) = "1"
            Else
                vetVARIAZIONEDOMICILIO(8) = "0"
            End If
            If chkDC001008_9.Checked Then
                vetVARIAZIONEDOMICILIO(9) = "1"
            Else
                vetVARIAZIONEDOMICILIO(9) = "0"
            End If
            If chkDC001008_10.Checked Then
                vetVARIAZIONEDOMICILIO(10) = "1"
            Else
                vetVARIAZIONEDOMICILIO(10) = "0"
            End If
            If chkDC001008_11.Checked Then
                vetVARIAZIONEDOMICILIO(11) = "1"
            Else
                vetVARIAZIONEDOMICILIO(11) = "0"
            End If
            If chkDC001008_12.Checked Then
                vetVARIAZIONEDOMICILIO(12) = "1"
            Else
                vetVARIAZIONEDOMICILIO(12) = "0"
            End If
            ' The result is four spaces followed by twelve "0"/"1" digits, 16 characters in all.
            ' With only boxes 1 and 12 ticked it becomes "    100000000001".
            basModulo.DC001008 = "    "
            ' Each row has its own counter, iVETVar, iVETSocio and iVETDich. All three are
            ' declared in the same block, where VB does not allow two local variables with the
            ' same name.
            Dim iVETVar As Integer
            ' The loop runs in order, so checkbox _n becomes character 4 + n of the string. Box 3,
            ' for example, is the 7th character.
            For iVETVar = 1 To 12
                ' The property itself is the accumulator. That is why the four spaces are assigned
                ' just before the loop; without that reset, a second save would append to the
                ' earlier string, giving 28 characters instead of 16.
                basModulo.DC001008 = basModulo.DC001008 & vetVARIAZIONEDOMICILIO(iVETVar)
            Next

            ' DC001009 to DC001012 sit between the first two checkbox rows and are plain Value
            ' copies.
            basModulo.DC001009 = txtDC001009.Value
            basModulo.DC001010 = txtDC001010.Value
            basModulo.DC001011 = txtDC001011.Value
            basModulo.DC001012 = txtDC001012.Value
            ' DC001013 is stored as a single Boolean and is not part of either twelve-character
            ' row.
            basModulo.DC001013 = chkDC001013.Checked
            ' All twelve slots are rewritten here, so nothing from DC001008 carries into DC001014.
            If chkDC001014_1.Checked Then
                vetVARIAZIONEDOMICILIO(1) = "1"
            Else
                vetVARIAZIONEDOMICILIO(1) = "0"
            End If
            If chkDC001014_2.Checked Then
                vetVARIAZIONEDOMICILIO(2) = "1"
            Else
                vetVARIAZIONEDOMICILIO(2) = "0"
            End If
            If chkDC001014_3.Checked Then
                vetVARIAZIONEDOMICILIO(3) = "1"
            Else
                vetVARIAZIONEDOMICILIO(3) = "0"
            End If
            If chkDC001014_4.Checked Then
                vetVARIAZIONEDOMICILIO(4) = "1"
            Else
                vetVARIAZIONEDOMICILIO(4) = "0"
            End If
            If chkDC001014_5.Checked Then
                vetVARIAZIONEDOMICILIO(5) = "1"
            Else
                vetVARIAZIONEDOMICILIO(5) = "0"
            End If
            If chkDC001014_6.Checked Then
                vetVARIAZIONEDOMICILIO(6) = "1"
            Else
                vetVARIAZIONEDOMICILIO(6) = "0"
            End If
            If chkDC001014_7.Checked Then
                vetVARIAZIONEDOMICILIO(7) = "1"
            Else
                vetVARIAZIONEDOMICILIO(7) = "0"
            End If
            If chkDC001014_8.Checked Then
                vetVARIAZIONEDOMICILIO(8) = "1"
            Else
                vetVARIAZIONEDOMICILIO(8) = "0"
            End If
            If chkDC001014_9.Checked Then
                vetVARIAZIONEDOMICILIO(9) = "1"
            Else
                vetVARIAZIONEDOMICILIO(9) = "0"
            End If
            If chkDC001014_10.Checked Then
                vetVARIAZIONEDOMICILIO(10) = "1"
            Else
                vetVARIAZIONEDOMICILIO(10) = "0"
            End If
            If chkDC001014_11.Checked Then
                vetVARIAZIONEDOMICILIO(11) = "1"
            Else
                vetVARIAZIONEDOMICILIO(11) = "0"
            End If

            If chkDC001014_12.Checked Then
                vetVARIAZIONEDOMICILIO(12) = "1"
            Else
                vetVARIAZIONEDOMICILIO(12) = "0"
            End If
            ' Same 16-character layout as DC001008: four spaces, then the twelve boxes in order.
            basModulo.DC001014 = "    "
            Dim iVETSocio As Integer
            ' As with DC001008, the spaces assigned just above reset DC001014 before the loop
            ' appends to it, so every save builds the string afresh.
            For iVETSocio = 1 To 12
                basModulo.DC001014 = basModulo.DC001014 & vetVARIAZIONEDOMICILIO(iVETSocio)
            Next

            ' DC001015 to DC001017 are read through Text, and so are DC001022 and DC001036 to
            ' DC001039. The remaining DC boxes use Value.
            basModulo.DC001015 = txtDC001015.text
            basModulo.DC001016 = txtDC001016.text
            basModulo.DC001017 = txtDC001017.text
            basModulo.DC001018 = txtDC001018.Value
            ' DC001A19 and DC001B19 share position 19, as the A07/B07 pair does in the 80x blocks,
            ' but here both are plain Value copies.
            basModulo.DC001A19 = txtDC001A19.Value
            basModulo.DC001B19 = txtDC001B19.Value
            basModulo.DC001020 = txtDC001020.Value
            basModulo.DC001021 = txtDC001021.Value
            basModulo.DC001022 = txtDC001022.text
            basModulo.DC001023 = txtDC001023.Value
            basModulo.DC001024 = txtDC001024.Value
            basModulo.DC001025 = txtDC001025.Value
            basModulo.DC001026 = txtDC001026.Value
            basModulo.DC001027 = txtDC001027.Value
            basModulo.DC001028 = txtDC001028.Value
            basModulo.DC001029 = txtDC001029.Value
            basModulo.DC001030 = txtDC001030.Value
            basModulo.DC001031 = txtDC001031.Value
            basModulo.DC001032 = txtDC001032.Value
            basModulo.DC001033 = chkDC001033.Checked
            ' Third reuse of the array. Again all twelve slots are rewritten before the
            ' concatenation.
            If chkDC001034_1.Checked Then
                vetVARIAZIONEDOMICILIO(1) = "1"
            Else
                vetVARIAZIONEDOMICILIO(1) = "0"
            End If
            If chkDC001034_2.Checked Then
                vetVARIAZIONEDOMICILIO(2) = "1"
            Else
                vetVARIAZIONEDOMICILIO(2) = "0"
            End If
            If chkDC001034_3.Checked Then
                vetVARIAZIONEDOMICILIO(3) = "1"
            Else
                vetVARIAZIONEDOMICILIO(3) = "0"
            End If
            If chkDC001034_4.Checked Then
                vetVARIAZIONEDOMICILIO(4) = "1"
            Else
                vetVARIAZIONEDOMICILIO(4) = "0"
            End If
            If chkDC001034_5.Checked Then
                vetVARIAZIONEDOMICILIO(5) = "1"
            Else
                vetVARIAZIONEDOMICILIO(5) = "0"
            End If
            If chkDC001034_6.Checked Then
                vetVARIAZIONEDOMICILIO(6) = "1"
            Else
                vetVARIAZIONEDOMICILIO(6) = "0"
            End If
            If chkDC001034_7.Checked Then
                vetVARIAZIONEDOMICILIO(7) = "1"
            Else
                vetVARIAZIONEDOMICILIO(7) = "0"
            End If
            If chkDC001034_8.Checked Then
                vetVARIAZIONEDOMICILIO(8) = "1"
            Else
                vetVARIAZIONEDOMICILIO(8) = "0"
            End If
            If chkDC001034_9.Checked Then
                vetVARIAZIONEDOMICILIO(9) = "1"
            Else
                vetVARIAZIONEDOMICILIO(9) = "0"
            End If
            If chkDC001034_10.Checked Then
                vetVARIAZIONEDOMICILIO(10) = "1"
            Else
                vetVARIAZIONEDOMICILIO(10) = "0"
            End If
            If chkDC001034_11.Checked Then
                vetVARIAZIONEDOMICILIO(11) = "1"
            Else
                vetVARIAZIONEDOMICILIO(11) = "0"
            End If
            If chkDC001034_12.Checked Then
                vetVARIAZIONEDOMICILIO(12) = "1"
            Else
                vetVARIAZIONEDOMICILIO(12) = "0"
            End If
            ' Same 16-character layout. With no box ticked it is "    000000000000".
            basModulo.DC001034 = "    "
            Dim iVETDich As Integer
            ' With only boxes 2 and 3 of this row ticked, DC001034 becomes "    011000000000".
            For iVETDich = 1 To 12
                basModulo.DC001034 = basModulo.DC001034 & vetVARIAZIONEDOMICILIO(iVETDich)
            Next
            ' DC001035 is the only DC combo. It falls back to "" like the 80x combos, not to 0
            ' like the numeric DB combos.
            If cmbDC001035.SelectedValue = Nothing Then
                basModulo.DC001035 = ""
            Else
                basModulo.DC001035 = cmbDC001035.SelectedValue
            End If

            basModulo.DC001036 = txtDC001036.text
            basModulo.DC001037 = txtDC001037.text
            basModulo.DC001038 = txtDC001038.text
            basModulo.DC001039 = txtDC001039.Text
            ' DC001040 stores a Boolean, as do DC001002, DC001003, DC001007, DC001013 and
            ' DC001033.
            basModulo.DC001040 = chkDC001040.Checked
            ' This is inside the chkQuadroG block, so the notes are saved only when that box is
            ' ticked.
            basModulo.Annotazioni = txtAnnotazioni.text
        End If

    End Sub
End Class

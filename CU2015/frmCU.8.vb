' Fills the dropdowns of frmCU with fixed code lists and with country rows read through ADODB from
' the [_PAESI_INTERNAZIONALI] table, and handles several events on the same form. When the
' 16-character code in txtCF loses focus, empty birth-place, province and birth-date fields are
' filled from it and the sex combo is set from it. Checkbox handlers keep the form consistent: the
' quadro G and H boxes enable their tab page and jump button, and three master boxes each clear
' and lock a group of twelve sub-boxes. Selecting a stored value in a combo only works once
' RiempiCombo has added that value. The Base connection and the Dato array are shared with code
' outside this file.
Imports Strutture = CU2015.DllModuloCU2015
Imports CU2015.frmMsgbox
Imports CU2015.basModulo
Imports CU2015.ModuloFile
Imports CU2015.basFunzioni
Imports ADODB
Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every code list the form's combos offer. It has no error handler, so a failure in the
    ''' table query propagates to the caller. The category, country and nationality combos are
    ''' cleared first. The other combos are only appended to, so each further call adds another full
    ''' set of their items.
    ''' </summary>
    Private Sub RiempiCombo()
        Dim MyRs As ADODB.Recordset
        Dim colUi As Janus.Windows.EditControls.UIComboBox
        'Riempio le categorie particolari
        MyRs = New Recordset
        ' Clearing first means a repeated call replaces the category list instead of doubling it.
        cmbCATECORIEPARTICOLARI.Items.Clear()
        ' The blank first entry, whose value is an empty string, lets the field show no category.
        ' Every other entry stores only the code after the dash, such as "A".
        cmbCATECORIEPARTICOLARI.Items.Add("", "")
        cmbCATECORIEPARTICOLARI.Items.Add("A - Pensionati", "A")
        cmbCATECORIEPARTICOLARI.Items.Add("B - Pensionati da casellario pensionistico", "B")
        cmbCATECORIEPARTICOLARI.Items.Add("C - Insegnanti universitari, compresi docenti, incaricati, ricercatori e assimilati", "C")
        cmbCATECORIEPARTICOLARI.Items.Add("D - Insegnanti e presidi di scuola media", "D")
        cmbCATECORIEPARTICOLARI.Items.Add("E - Insegnanti e direttori di scuola elementare e materna", "E")
        cmbCATECORIEPARTICOLARI.Items.Add("F - Graduati e truppa", "F")
        cmbCATECORIEPARTICOLARI.Items.Add("G - Sottufficiali", "G")
        cmbCATECORIEPARTICOLARI.Items.Add("H - Ufficiali", "H")
        cmbCATECORIEPARTICOLARI.Items.Add("K - Magistrati", "K")
        cmbCATECORIEPARTICOLARI.Items.Add("L - Dipendenti all'estero", "L")
        cmbCATECORIEPARTICOLARI.Items.Add("M - Soci delle cooperative di produzione e lavoro, delle cooperative di servizi, delle cooperative agricole e di prima trasformazione dei prodotti agricoli e delle cooperative della piccola pesca (art. 50,comma 1, lett. a), del Tuir)", "M")
        cmbCATECORIEPARTICOLARI.Items.Add("N - Percipienti indennità  e compensi erogati per incarichi svolti in qualitÃ  di dipendente (art. 50, comma 1, lett. B), del Tuir)", "N")
        cmbCATECORIEPARTICOLARI.Items.Add("P - Beneficiari di borse di studio o di assegno, premio o sussidio per fini di studio o di addestramento professionale, non legati da rapporti di lavoro dipendente nei confronti del soggetto erogante (art. 50, comma 1, lett. c) del Tuir)", "P")
        cmbCATECORIEPARTICOLARI.Items.Add("Q - Ministri del culto (art. 50, comma 1, lett. d), del Tuir)", "Q")
        cmbCATECORIEPARTICOLARI.Items.Add("R - Medici che svolgono attività  libero - professionale intramuraria (art. 50, comma 1, lett. E), del Tuir)", "R")
        cmbCATECORIEPARTICOLARI.Items.Add("S - Percipienti indennità , gettoni di presenza e altri compensi corrisposti dallo Stato, dalle Regioni, dalle Province e dai Comuni per l'esercizio di pubbliche funzioni, membri delle Commissioni tributarie", "S")
        cmbCATECORIEPARTICOLARI.Items.Add("T - Percipienti indennità , comunque denominate, erogate per le cariche elettive di cui all'art. 114 della Costituzione (indennità  per i consiglieri regionali, provinciali e comunali) e alla L. 27 dicembre 1985, n. 816", "T")
        ' Codes such as T1 and Z3 are two characters long, so whatever stores this combo's value
        ' must accept more than one character.
        cmbCATECORIEPARTICOLARI.Items.Add("T1 - Indennità  a parlamentare o a giudice costituzionale", "T1")
        cmbCATECORIEPARTICOLARI.Items.Add("T2 - Assegno vitalizio diretto o di reversibilità  a parlamentare o a giudice costituzionale", "T2")
        cmbCATECORIEPARTICOLARI.Items.Add("T3 - Indennità  o assegno vitalizio a parlamentare cessato dal mandato in corso d'anno", "T3")
        cmbCATECORIEPARTICOLARI.Items.Add("T4 - Corte Costituzionale categoria ad esaurimento", "T4")
        cmbCATECORIEPARTICOLARI.Items.Add("U - Percipienti rendite vitalizie e rendite a tempo determinato, costituite a titolo oneroso (art. 50, comma 1, lett. h), del Tuir)", "U")
        cmbCATECORIEPARTICOLARI.Items.Add("V - Percipienti prestazioni comunque erogate in forma di trattamento periodico delle forme pensionistiche complementari, ai sensi del D.Lgs. 21 aprile 1993, n. 124 (art. 50, comma 1, lett. h-bis), del Tuir)", "V")
        cmbCATECORIEPARTICOLARI.Items.Add("W - Percipienti assegni periodici, comunque denominati, alla cui produzione non concorrono né capitale né lavoro (art. 50, comma 1, lett. i), del Tuir)", "W")
        cmbCATECORIEPARTICOLARI.Items.Add("Y - Lavoratori impegnati in lavori socialmente utili (art. 50, comma 1, lett. I), del Tuir)", "Y")
        cmbCATECORIEPARTICOLARI.Items.Add("Z - Eredi", "Z")
        cmbCATECORIEPARTICOLARI.Items.Add("Z1 - Eredi non residenti (Riservata all'INPS)", "Z1")
        cmbCATECORIEPARTICOLARI.Items.Add("Z2 - Ex coniuge (in caso di procedure di pignoramento presso terzi)", "Z2")
        cmbCATECORIEPARTICOLARI.Items.Add("Z3 - Riservato agli enti pensionistici nel caso di redditi gestiti dal Casellario della pensione", "Z3")

        'Riempio le residenze all'estero
        cmbECODICESTATO.Items.Clear()
        ' Each country combo starts with a blank entry, so an empty value stays selectable. The
        ' database rows are appended after it.
        cmbECODICESTATO.Items.Add("", "")

        'Riempio le nazionalità
        cmbDB001115.Items.Clear()
        ' The nationality combo is filled from the same query as the residence combo, so both
        ' offer the same countries in the same order.
        cmbDB001115.Items.Add("", "")

        ' The ORDER BY sorts both lists by description. The keyset cursor is opened read-only
        ' because the rows are only read once, forward, through MoveNext.
        MyRs.Open("SELECT * FROM [_PAESI_INTERNAZIONALI] ORDER BY DESCRIZIONE", Base, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        While Not MyRs.EOF
            ' The display text joins the description with the code in parentheses, and the stored
            ' value is the code alone. A row with description X and code Y shows as "X(Y)" and
            ' stores "Y".
            cmbECODICESTATO.Items.Add(MyRs.Fields("DESCRIZIONE").Value & "(" & MyRs.Fields("CODICE").Value & ")", MyRs.Fields("CODICE").Value)
            cmbDB001115.Items.Add(MyRs.Fields("DESCRIZIONE").Value & "(" & MyRs.Fields("CODICE").Value & ")", MyRs.Fields("CODICE").Value)
            MyRs.MoveNext()
        End While
        ' The recordset is closed only after the loop reaches EOF. If an error occurs inside the
        ' loop, this line is never reached.
        MyRs.Close()

        'Codici onere C.U. 2015
        colUi = cmbDB001071
        ' The loop runs six times. Each pass points colUi at one of the six onere combos
        ' (cmbDB001071 through cmbDB001081, odd numbers only), so all six receive an identical
        ' list from a single block of Add calls.
        For M As Integer = 1 To 6
            Select Case M
                Case 1 : colUi = cmbDB001071
                Case 2 : colUi = cmbDB001073
                Case 3 : colUi = cmbDB001075
                Case 4 : colUi = cmbDB001077
                Case 5 : colUi = cmbDB001079
                Case 6 : colUi = cmbDB001081
            End Select
            ' These combos store integers, unlike the string codes used above. The blank entry
            ' stores 0, so "nothing chosen" reads as 0 rather than an empty string.
            colUi.Items.Add("", 0)
            colUi.Items.Add("1 Spese sanitarie", 1)
            colUi.Items.Add("2 Spese sanitarie per familiari non a carico", 2)
            colUi.Items.Add("3 Spese sanitarie per persona con disabilità di promozione sociale", 3)
            colUi.Items.Add("4 Spese per veicoli per persona con disabilità", 4)
            colUi.Items.Add("5 Spese per l’acquisto di cani guida", 5)
            colUi.Items.Add("6 Totale spese sanitarie per le quali è stata richiesta la rateizzazione nella precedente dichiarazione", 6)
            colUi.Items.Add("7 Interessi per mutui ipotecari per acquisto abitazione principale", 7)
            colUi.Items.Add("8 Interessi per mutui ipotecari per acquisto altri immobili", 8)
            colUi.Items.Add("9 Interessi per mutui contratti nel 1997 per recupero edilizio", 9)
            colUi.Items.Add("10 Interessi per mutui ipotecari per costruzione abitazione principale", 10)
            colUi.Items.Add("11 Interessi per prestiti o mutui agrari", 11)
            ' Each stored integer equals the number that begins its label. For example, "13 Spese
            ' per istruzione" stores 13. The list jumps from 11 to 13, so no item stores 12.
            colUi.Items.Add("13 Spese per istruzione", 13)
            colUi.Items.Add("14 Spese funebri", 14)
            colUi.Items.Add("15 Spese per addetti all’assistenza personale", 15)
            colUi.Items.Add("16 Spese per attività sportive per ragazzi (palestre, piscine ed altre strutture sportive)", 16)
            colUi.Items.Add("17 Spese per intermediazione immobiliare", 17)
            colUi.Items.Add("18 Spese per canoni di locazione sostenute da studenti universitari fuori sede", 18)
            colUi.Items.Add("20 Erogazioni liberali a favore delle popolazioni colpite da calamità pubbliche o eventi straordinari", 20)
            colUi.Items.Add("21 Erogazioni liberali alle società ed associazioni sportive dilettantistiche", 21)
            colUi.Items.Add("22 Erogazioni liberali alle società di mutuo soccorso", 22)
            colUi.Items.Add("23 Erogazioni liberali a favore delle associazioni di promozione sociale", 23)
            colUi.Items.Add("24 Erogazioni liberali a favore della società di cultura Biennale di Venezia", 24)
            colUi.Items.Add("25 Spese relative a beni soggetti a regime vincolistico", 25)
            colUi.Items.Add("26 Erogazioni liberali per attività culturali ed artistiche", 26)
            colUi.Items.Add("27 Erogazioni liberali a favore di enti operanti nello spettacolo", 27)
            colUi.Items.Add("28 Erogazioni liberali a favore di fondazioni operanti nel settore musicale", 28)
            colUi.Items.Add("29 Spese veterinarie", 29)
            colUi.Items.Add("30 Spese sostenute per servizi di interpretariato dai soggetti ricosciuti sordomuti", 30)
            colUi.Items.Add("31 Erogazioni liberali a favore degli istituti scolastici di ogni ordine e grado", 31)
            colUi.Items.Add("32 Spese relative ai contributi versati per il riscatto degli anni di laurea dei familiari a carico", 32)
            colUi.Items.Add("33 Spese per asili nido", 33)
            colUi.Items.Add("35 Erogazioni liberali al fondo per l’ammortamento di titoli di Stato", 35)
            colUi.Items.Add("36 Premi per assicurazioni sulla vita e contro gli infortuni", 36)
            colUi.Items.Add("37 Premi per assicurazioni per rischio di non autosufficienza", 37)
            colUi.Items.Add("41 Erogazioni liberali a favore delle ONLUS", 41)
            colUi.Items.Add("42 Erogazioni liberali a favore dei partiti politici", 42)
            colUi.Items.Add("99 Altri oneri detraibili", 99)
        Next M

        'Riempio il bonus spettante al lavoratore dipendente
        cmbDB001119.Items.Add("", 0)
        ' As with the onere combos, the blank entry stores 0 and each choice stores the digit that
        ' begins its label, 1 or 2.
        cmbDB001119.Items.Add("1 - Bonus riconosciuto ed erogato tutto o in parte", 1)
        cmbDB001119.Items.Add("2 - Bonus non riconosciuto o riconosciuto e non erogato neanche in parte", 2)

        'Riempio  cmbDB001141
        cmbDB001141.Items.Add("", 0)
        ' Each label's leading digit is also its stored integer value, 1 to 4, and 0 means empty.
        cmbDB001141.Items.Add("1 - per i soggetti per i quali è prevista la ded. dei contr. vers. per un imp. non sup. a e.5164,57", 1)
        cmbDB001141.Items.Add("2 - per i soggetti iscr. a forme pens. per le quali è stato accertato lo squilibrio finanziario ed approvato il piano di riequilibrio da parte del Ministero del Lavoro e delle Politiche Sociali", 2)
        cmbDB001141.Items.Add("3 - per i lavoratori di prima occupazione successiva alla data di entrata in vigore del D.Lgs. n. 252 del 5 dicembre 2005", 3)
        cmbDB001141.Items.Add("4 - per i dipendenti pubblici iscritti a forme pensionistiche loro destinate. Si precisa che al punto 144 nelle annotazioni (cod. BD) andrà indicato l’importo di TFR destinato al fondo", 4)

        'Riempio tipologia redditi (QUADRO G)
        cmbAU001001.Items.Add("", "")
        ' The quadro G income-type codes are strings, and some are two characters long (L1, M1,
        ' O1, V1). The blank first entry stores "".
        cmbAU001001.Items.Add("A – prestazioni di lavoro autonomo rientranti nell’esercizio di arte o professione abituale;", "A")
        cmbAU001001.Items.Add("B – utilizzazione economica, da parte dell’autore o dell’inventore, di opere dell’ingegno, di brevetti industriali e di processi, formule o informazioni relativi ad esperienze acquisite in campo industriale, commerciale o scientifico;", "B")
        cmbAU001001.Items.Add("C – utili derivanti da contratti di associazione in partecipazione e da contratti di cointeressenza, quando l’apporto è costituito esclusivamente dalla prestazione di lavoro;", "C")
        cmbAU001001.Items.Add("D – utili spettanti ai soci promotori ed ai soci fondatori delle società di capitali;", "D")
        cmbAU001001.Items.Add("E – levata di protesti cambiari da parte dei segretari comunali;", "E")
        cmbAU001001.Items.Add("G – indennità corrisposte per la cessazione di attività sportiva professionale;", "G")
        cmbAU001001.Items.Add("H – indennità corrisposte per la cessazione dei rapporti di agenzia delle persone fisiche e delle società di persone con esclusione delle somme maturate entro il 31 dicembre 2003, già imputate per competenza e tassate come reddito d’impresa;", "H")
        cmbAU001001.Items.Add("I – indennità corrisposte per la cessazione da funzioni notarili;", "I")
        cmbAU001001.Items.Add("L – redditi derivanti dall’utilizzazione economica di opere dell’ingegno, di brevetti industriali e di processi, formule e informazioni relativi a esperienze acquisite in campo industriale, commerciale o scientifico, che sono percepiti dagli aventi causa a titolo gratuito (ad es. eredi e legatari dell’autore e inventore);", "L")
        cmbAU001001.Items.Add("L1 – redditi derivanti dall’utilizzazione economica di opere dell’ingegno, di brevetti industriali e di processi, formule e informazioni relativi a esperienze acquisite in campo industriale, commerciale o scientifico, che sono percepiti da soggetti che abbiano acquistato a titolo oneroso i diritti alla loro utilizzazione;", "L1")
        cmbAU001001.Items.Add("M – prestazioni di lavoro autonomo non esercitate abitualmente;", "M")
        cmbAU001001.Items.Add("M1 – redditi derivanti dall’assunzione di obblighi di fare, di non fare o permettere;", "M1")
        cmbAU001001.Items.Add("N – indennità di trasferta, rimborso forfetario di spese, premi e compensi erogati:", "N")
        cmbAU001001.Items.Add("O – prestazioni di lavoro autonomo non esercitate abitualmente, per le quali non sussiste l’obbligo di iscrizione alla gestione separata (Circ. INPS n. 104/2001);", "O")
        cmbAU001001.Items.Add("O1 – redditi derivanti dall’assunzione di obblighi di fare, di non fare o permettere, per le quali non sussiste l’obbligo di iscrizione alla gestione separata (Circ. INPS n. 104/2001);", "O1")
        cmbAU001001.Items.Add("P – compensi corrisposti a soggetti non residenti;", "P")
        cmbAU001001.Items.Add("Q – provvigioni corrisposte ad agente o rappresentante di commercio monomandatario;", "Q")
        cmbAU001001.Items.Add("R – provvigioni corrisposte ad agente o rappresentante di commercio plurimandatario;", "R")
        cmbAU001001.Items.Add("S – provvigioni corrisposte a commissionario;", "S")
        cmbAU001001.Items.Add("T – provvigioni corrisposte a mediatore;", "T")
        cmbAU001001.Items.Add("U – provvigioni corrisposte a procacciatore di affari;", "U")
        cmbAU001001.Items.Add("V – provvigioni corrisposte a incaricato per le vendite a domicilio;", "V")
        cmbAU001001.Items.Add("V1 – redditi derivanti da attività commerciali non esercitate abitualmente (ad esempio, provvigioni corrisposte per prestazioni occasionali ad agente o rappresentante di commercio, mediatore, procacciatore d’affari o incaricato per le vendite a domicilio);", "V1")
        cmbAU001001.Items.Add("W – corrispettivi erogati nel 2014 per prestazioni relative a contratti d’appalto;", "W")
        cmbAU001001.Items.Add("X – canoni corrisposti nel 2004 da società o enti residenti;", "X")
        cmbAU001001.Items.Add("Y – canoni corrisposti dal 1° gennaio 2005 al 26 luglio 2005 da società o enti residenti;", "Y")
        cmbAU001001.Items.Add("Z – titolo diverso dai precedenti.", "Z")

        ' This combo gets no blank entry, so its first choice is the string "0" and not an empty
        ' value. The values are strings even though they look numeric.
        cmbAU001006.Items.Add("0 - Redditi soggetti a ritenuta", "0")
        cmbAU001006.Items.Add("1 - somme che non hanno concorso a formare il reddito imponibile, relativo ai compensi percepiti dai docenti e dai ricercatori;", "1")
        cmbAU001006.Items.Add("2 - somme che non hanno concorso a formare il reddito imponibile per i lavoratori appartenenti alle categorie individuate con Decreto del Ministro dell’Economia e delle Finanze del 3 giugno 2011;", "2")
        cmbAU001006.Items.Add("3 - erogazione di altri redditi non soggetti a ritenuta ovvero esenti.", "3")

    End Sub

    ''' <summary>
    ''' Fills in missing personal data from the code in txtCF when the user leaves that field.
    ''' </summary>
    Private Sub txtCF_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCF.LostFocus
        ' Any runtime error in this handler jumps to ErrorHandler instead of propagating out of
        ' the event.
        On Error GoTo ErrorHandler

        ' Derivation runs only when the trimmed text is exactly 16 characters long. Any other
        ' length leaves every field unchanged.
        If Len(Trim(txtCF.Text)) = 16 Then
            ' Birth place is filled only when the field is blank, so a value the user typed is
            ' kept.
            If Trim(txtCOMUNENASCITA.Text) = "" Then
                txtCOMUNENASCITA.Text = ComuneNascitaDaCodiceFiscale(txtCF.Text)
                ' The province is derived only inside this branch. It comes from the comune just
                ' derived and only if the province field is also blank. An existing comune never
                ' triggers a province lookup.
                If Trim(txtPRNASCITA.Text) = "" Then txtPRNASCITA.Text = ProvinciaDaComune(txtCOMUNENASCITA.Text)
            End If
            ' Birth date follows the same rule and is set only when the field is empty.
            If Trim(txtDATANASCITA.Text) = "" Then txtDATANASCITA.Text = DataNascitaDaCodiceFicale(txtCF.Text)
            ' Sex has no blank check and is overwritten from the code every time a 16-character
            ' code loses focus.
            cmbSESSO.SelectedValue = SessoDaCodiceFiscale(txtCF.Text)
        End If

        Exit Sub
ErrorHandler:
        ' The handler resets the cursor and re-enables the form whatever state the failing code
        ' left them in.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Enabled = True
        ' If GestioneERRORE returns "N", execution resumes at the statement after the one that
        ' failed, so the remaining fields are still derived. Any other answer runs End, which
        ' terminates the whole application at once.
        If GestioneERRORE(Err.Number, Err.Description, Me.Text & " txt01DettCF_TextChanged") = "N" Then
            Resume Next
        Else
            End
        End If

    End Sub

    ''' <summary>
    ''' Ties the second certification tab page and its jump button to the quadro G checkbox, so
    ''' quadro G can be edited only while it is declared.
    ''' </summary>
    Private Sub chkQuadroG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQuadroG.CheckedChanged
        ' The tab page is addressed by its position in the TabPages collection (index 1), not by
        ' key. Reordering the tabs would change which page this toggles.
        tabCertificazione.TabPages(1).Enabled = chkQuadroG.Checked
        cmdQuadroG.Enabled = chkQuadroG.Checked
    End Sub

    ''' <summary>
    ''' Same rule as for quadro G, applied to the tab page at index 2 and the quadro H button.
    ''' </summary>
    Private Sub chkQuadroH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQuadroH.CheckedChanged
        tabCertificazione.TabPages(2).Enabled = chkQuadroH.Checked
        cmdQuadroH.Enabled = chkQuadroH.Checked
    End Sub

    ''' <summary>
    ''' Treats chkDC001007 as an exclusive choice against the twelve chkDC001008 boxes.
    ''' </summary>
    Private Sub chkDC001007_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDC001007.CheckedChanged
        ' Checking the master box clears all twelve sub-boxes. Unchecking it later re-enables them
        ' but does not restore their earlier ticks.
        If chkDC001007.Checked Then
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
        End If
        ' The Enabled state is set on every change, checked or not. Each sub-box is enabled
        ' exactly when the master box is unchecked.
        chkDC001008_1.Enabled = Not chkDC001007.Checked
        chkDC001008_2.Enabled = Not chkDC001007.Checked
        chkDC001008_3.Enabled = Not chkDC001007.Checked
        chkDC001008_4.Enabled = Not chkDC001007.Checked
        chkDC001008_5.Enabled = Not chkDC001007.Checked
        chkDC001008_6.Enabled = Not chkDC001007.Checked
        chkDC001008_7.Enabled = Not chkDC001007.Checked
        chkDC001008_8.Enabled = Not chkDC001007.Checked
        chkDC001008_9.Enabled = Not chkDC001007.Checked
        chkDC001008_10.Enabled = Not chkDC001007.Checked
        chkDC001008_11.Enabled = Not chkDC001007.Checked
        chkDC001008_12.Enabled = Not chkDC001007.Checked
    End Sub

    ''' <summary>
    ''' Same exclusive rule as chkDC001007, applied to chkDC001013 and the twelve chkDC001014 boxes.
    ''' </summary>
    Private Sub chkDC001013_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDC001013.CheckedChanged
        If chkDC001013.Checked Then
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
        End If
        chkDC001014_1.Enabled = Not chkDC001013.Checked
        chkDC001014_2.Enabled = Not chkDC001013.Checked
        chkDC001014_3.Enabled = Not chkDC001013.Checked
        chkDC001014_4.Enabled = Not chkDC001013.Checked
        chkDC001014_5.Enabled = Not chkDC001013.Checked
        chkDC001014_6.Enabled = Not chkDC001013.Checked
        chkDC001014_7.Enabled = Not chkDC001013.Checked
        chkDC001014_8.Enabled = Not chkDC001013.Checked
        chkDC001014_9.Enabled = Not chkDC001013.Checked
        chkDC001014_10.Enabled = Not chkDC001013.Checked
        chkDC001014_11.Enabled = Not chkDC001013.Checked
        chkDC001014_12.Enabled = Not chkDC001013.Checked
    End Sub

    ''' <summary>
    ''' Same exclusive rule, applied to chkDC001033 and the twelve chkDC001034 boxes.
    ''' </summary>
    Private Sub chkDC001033_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDC001033.CheckedChanged
        If chkDC001033.Checked Then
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
        End If
        chkDC001034_1.Enabled = Not chkDC001033.Checked
        chkDC001034_2.Enabled = Not chkDC001033.Checked
        chkDC001034_3.Enabled = Not chkDC001033.Checked
        chkDC001034_4.Enabled = Not chkDC001033.Checked
        chkDC001034_5.Enabled = Not chkDC001033.Checked
        chkDC001034_6.Enabled = Not chkDC001033.Checked
        chkDC001034_7.Enabled = Not chkDC001033.Checked
        chkDC001034_8.Enabled = Not chkDC001033.Checked
        chkDC001034_9.Enabled = Not chkDC001033.Checked
        chkDC001034_10.Enabled = Not chkDC001033.Checked
        chkDC001034_11.Enabled = Not chkDC001033.Checked
        chkDC001034_12.Enabled = Not chkDC001033.Checked
    End Sub

    ''' <summary>
    ''' Discards the edits after confirmation and closes the form.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        ' DefaultButton2 makes "No" the default answer, so pressing Enter keeps the edits.
        ' Answering No leaves the form open and unchanged.
        If MsgBox("Annullare le modifiche in corso?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Annulla") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Dato(0) is cleared before closing, so any code that reads it after the form closes sees
        ' an empty string.
        Dato(0) = ""

        ' The form is disposed right after closing. No control on it should be used once this
        ' handler returns.
        Me.Close()
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Jumps to the quadro G page, then to its first inner tab, so the user lands on the start of
    ''' that section.
    ''' </summary>
    Private Sub cmdQuadroG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuadroG.Click

        ' The page is selected by its key "tabG", so renaming that key would break the jump. The
        ' chkQuadroG handler, by contrast, enables pages by position.
        tabCertificazione.TabPages("tabG").Selected = True   'Certificazione tab QuadroG
        ' This selects the inner tab of UiTabG by key. It runs after the outer selection so the
        ' inner page is the one shown.
        UiTabG.TabPages("UiTabPage1").Selected = True   'Quadro G tab G

    End Sub

    ''' <summary>
    ''' Shows the quadro H page by key. This button is only enabled while chkQuadroH is checked.
    ''' </summary>
    Private Sub cmdQuadroH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuadroH.Click

        tabCertificazione.TabPages("tabH").Selected = True   'Certificazione tab QuadroH

    End Sub

    ''' <summary>
    ''' Keeps txtAU001008 equal to txtAU001004 minus txtAU001005 minus txtAU001007. The result is
    ''' recalculated only when a key is released in one of those three fields.
    ''' </summary>
    Private Sub txtAU00100457_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAU001004.KeyUp, txtAU001005.KeyUp, txtAU001007.KeyUp
        ' Worked example: with 1000 in txtAU001004, 200 in txtAU001005 and 50 in txtAU001007,
        ' txtAU001008 becomes 1000 − 200 − 50 = 750. A change made without a key release in those
        ' fields does not update the result.
        txtAU001008.Value = txtAU001004.Value - txtAU001005.Value - txtAU001007.Value

    End Sub

End Class

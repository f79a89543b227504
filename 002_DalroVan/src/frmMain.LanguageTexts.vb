' Sets the text of the form's ribbon items, labels, list-view column headers, panel captions and
' balloon tooltips, and loads data into the form's combo boxes and list views. Each text comes
' from MyNSLabels.GetItem, which is called with a numeric text ID and the current
' cSettings.SprachID. Calling GetLanguageTexts again after SprachID changes therefore relabels the
' same controls. LoadBasisData opens the connections only when Conn is closed and then fills the
' combo boxes. LoadDetailData never opens a connection, so it depends on one that was opened
' earlier, for example by LoadBasisData.
Imports System.Security.Cryptography
Imports System.Windows.Forms.Calendar
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports MyXPButton
Imports DalroVan.FMVehicles.Frm
Imports DalroVan.UserControls

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every statement looks up one text by ID for the current SprachID and assigns it, so an ID
    ''' decides the text of each control that reads it. Several IDs are read more than once: 34
    ''' labels both Tabs(0) and ribPNLFahrzeuge. Changing the text stored under an ID changes every
    ''' control that reads it. Columns and tabs are addressed by position, so removing a column or
    ''' tab from a control raises an index error here.
    ''' </summary>
    Public Sub GetLanguageTexts()

        ' Ribbonelemente
        Me.ribbon1.Tabs(0).Text = MyNSLabels.GetItem(34, cSettings.SprachID)
        ' Tabs(1) requires the ribbon to hold at least two tabs when this runs.
        Me.ribbon1.Tabs(1).Text = MyNSLabels.GetItem(35, cSettings.SprachID)
        Me.ribbon1.OrbText = MyNSLabels.GetItem(36, cSettings.SprachID)
        Me.RibStart.Text = MyNSLabels.GetItem(37, cSettings.SprachID)
        ' The panel reuses ID 34, the same text as Tabs(0).
        Me.ribPNLFahrzeuge.Text = MyNSLabels.GetItem(34, cSettings.SprachID)
        Me.ribPNLBelegeKontakte.Text = MyNSLabels.GetItem(38, cSettings.SprachID)
        Me.ribPNLSchäden.Text = MyNSLabels.GetItem(39, cSettings.SprachID)
        Me.ribPNLReifen.Text = MyNSLabels.GetItem(40, cSettings.SprachID)
        Me.RibCmdÜbersicht.Text = MyNSLabels.GetItem(41, cSettings.SprachID)
        Me.cmdFahrzeugBasisdaten.Text = MyNSLabels.GetItem(42, cSettings.SprachID)
        Me.cmdFahrtenbuch.Text = MyNSLabels.GetItem(43, cSettings.SprachID)
        Me.cmdTanken.Text = MyNSLabels.GetItem(44, cSettings.SprachID)
        Me.cmdKosten.Text = MyNSLabels.GetItem(45, cSettings.SprachID)
        Me.cmdSchlüssel.Text = MyNSLabels.GetItem(46, cSettings.SprachID)
        Me.cmdDokumente.Text = MyNSLabels.GetItem(47, cSettings.SprachID)
        Me.cmdKontakte.Text = MyNSLabels.GetItem(48, cSettings.SprachID)
        Me.cmdReparaturen.Text = MyNSLabels.GetItem(49, cSettings.SprachID)
        Me.cmdSchäden.Text = MyNSLabels.GetItem(50, cSettings.SprachID)
        Me.cmdReifen.Text = MyNSLabels.GetItem(51, cSettings.SprachID)
        ' mnuEinstellungen reads ID 1, which lies outside the 34 to 58 sequence used by the ribbon
        ' items around it.
        Me.mnuEinstellungen.Text = MyNSLabels.GetItem(1, cSettings.SprachID)
        Me.RibmnuDBVerzeichnis.Text = MyNSLabels.GetItem(52, cSettings.SprachID)
        Me.RibCmdDBSichern.Text = MyNSLabels.GetItem(53, cSettings.SprachID)
        Me.mnuBenutzerverwaltung.Text = MyNSLabels.GetItem(54, cSettings.SprachID)
        Me.mnuInfo.Text = MyNSLabels.GetItem(55, cSettings.SprachID)
        Me.RibLizenzierung.Text = MyNSLabels.GetItem(56, cSettings.SprachID)
        Me.mnuEditionBestellwebsite2.Text = MyNSLabels.GetItem(57, cSettings.SprachID)
        Me.mnuBeenden.Text = MyNSLabels.GetItem(58, cSettings.SprachID)

        ' Start
        Me.lblWillkommenTitel.Text = MyNSLabels.GetItem(182, cSettings.SprachID)
        Me.lblProgramminfo.Text = MyNSLabels.GetItem(183, cSettings.SprachID)
        Me.lblTestphaseBisInfo.Text = MyNSLabels.GetItem(184, cSettings.SprachID)
        ' CheckInstallTimestamp is called after lblTestphaseBisInfo receives its looked-up text.
        ' Nothing later in this method writes to the start-page labels, so any change it makes to
        ' them stays in place.
        CheckInstallTimestamp()

        ' Haupttabseiten
        Me.lblHersteller.Text = MyNSLabels.GetItem(17, cSettings.SprachID)
        Me.lblBaureihe.Text = MyNSLabels.GetItem(19, cSettings.SprachID)
        Me.lblKlasse.Text = MyNSLabels.GetItem(20, cSettings.SprachID)
        Me.lblFarbe.Text = MyNSLabels.GetItem(59, cSettings.SprachID)
        Me.lblAufbau.Text = MyNSLabels.GetItem(22, cSettings.SprachID)
        Me.lblAnzahlSitzplätze.Text = MyNSLabels.GetItem(60, cSettings.SprachID)
        Me.lblEnergieart.Text = MyNSLabels.GetItem(61, cSettings.SprachID)
        Me.lblHubraum.Text = MyNSLabels.GetItem(62, cSettings.SprachID)
        Me.lblLeistung.Text = MyNSLabels.GetItem(63, cSettings.SprachID)
        Me.lblLeergewicht.Text = MyNSLabels.GetItem(64, cSettings.SprachID)
        Me.lblGesamtgewicht.Text = MyNSLabels.GetItem(65, cSettings.SprachID)
        Me.lblLänge.Text = MyNSLabels.GetItem(66, cSettings.SprachID)
        Me.lblBreite.Text = MyNSLabels.GetItem(67, cSettings.SprachID)
        Me.lblHöhe.Text = MyNSLabels.GetItem(68, cSettings.SprachID)
        Me.lblBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)
        Me.lblKennzeichen.Text = MyNSLabels.GetItem(70, cSettings.SprachID)
        Me.lblStammNr.Text = MyNSLabels.GetItem(71, cSettings.SprachID)
        Me.lblMotorenart.Text = MyNSLabels.GetItem(72, cSettings.SprachID)
        Me.lblGetriebeart.Text = MyNSLabels.GetItem(73, cSettings.SprachID)
        Me.lblBaujahr.Text = MyNSLabels.GetItem(74, cSettings.SprachID)
        Me.lblAnschaffungsjahr.Text = MyNSLabels.GetItem(75, cSettings.SprachID)
        Me.lblGarantie.Text = MyNSLabels.GetItem(76, cSettings.SprachID)
        Me.lblZulassung.Text = MyNSLabels.GetItem(77, cSettings.SprachID)
        Me.lblZulassungsart.Text = MyNSLabels.GetItem(78, cSettings.SprachID)
        Me.lblNächsterTermin.Text = MyNSLabels.GetItem(79, cSettings.SprachID)
        ' Headers start at column 1, so column 0 keeps whatever header it already had. IDs 80 to
        ' 83 are repeated for lvDashboardTermine columns 1 to 4, which gives both lists the same
        ' headings.
        Me.lvTermine.Columns(1).Text = MyNSLabels.GetItem(80, cSettings.SprachID)
        Me.lvTermine.Columns(2).Text = MyNSLabels.GetItem(81, cSettings.SprachID)
        Me.lvTermine.Columns(3).Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        Me.lvTermine.Columns(4).Text = MyNSLabels.GetItem(83, cSettings.SprachID)

        ' UC_Contacts
        Me.lvKontakte.Columns(1).Text = MyNSLabels.GetItem(84, cSettings.SprachID)
        Me.lvKontakte.Columns(2).Text = MyNSLabels.GetItem(85, cSettings.SprachID)
        Me.lvKontakte.Columns(3).Text = MyNSLabels.GetItem(86, cSettings.SprachID)
        Me.lvKontakte.Columns(4).Text = MyNSLabels.GetItem(87, cSettings.SprachID)
        Me.lvKontakte.Columns(5).Text = MyNSLabels.GetItem(88, cSettings.SprachID)
        Me.lvKontakte.Columns(6).Text = MyNSLabels.GetItem(89, cSettings.SprachID)
        Me.lvKontakte.Columns(7).Text = MyNSLabels.GetItem(90, cSettings.SprachID)
        Me.lvKontakte.Columns(8).Text = MyNSLabels.GetItem(81, cSettings.SprachID)
        Me.lvKontakte.Columns(9).Text = MyNSLabels.GetItem(92, cSettings.SprachID)
        Me.lvKontakte.Columns(10).Text = MyNSLabels.GetItem(93, cSettings.SprachID)
        Me.lvKontakte.Columns(11).Text = MyNSLabels.GetItem(94, cSettings.SprachID)
        Me.lvKontakte.Columns(12).Text = MyNSLabels.GetItem(95, cSettings.SprachID)
        Me.lvKontakte.Columns(15).Text = MyNSLabels.GetItem(98, cSettings.SprachID)
        Me.lblFilter.Text = MyNSLabels.GetItem(99, cSettings.SprachID)
        ' The group filter label reuses ID 84, the same text as column 1 of lvKontakte.
        Me.lblKontaktGruppenfilter.Text = MyNSLabels.GetItem(84, cSettings.SprachID)
        ' The buttons get balloon tooltips through BallTT instead of a Text value. The add button
        ' reads ID 101 and the delete button reads ID 100, the reverse of the numeric order.
        Me.BallTT.SetBalloonText(cmdAddKontakt, MyNSLabels.GetItem(101, cSettings.SprachID))
        Me.BallTT.SetBalloonText(cmdDeleteKontakt, MyNSLabels.GetItem(100, cSettings.SprachID))

        ' UC_Fahrtenbuch
        Me.LVFahrtenbuch.Columns(2).Text = MyNSLabels.GetItem(102, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(3).Text = MyNSLabels.GetItem(103, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(4).Text = MyNSLabels.GetItem(104, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(5).Text = MyNSLabels.GetItem(105, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(6).Text = MyNSLabels.GetItem(106, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(7).Text = MyNSLabels.GetItem(107, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(8).Text = MyNSLabels.GetItem(108, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(9).Text = MyNSLabels.GetItem(69, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(10).Text = MyNSLabels.GetItem(109, cSettings.SprachID)
        Me.LVFahrtenbuch.Columns(11).Text = MyNSLabels.GetItem(110, cSettings.SprachID)
        ' This delete command gets a visible caption, while the delete buttons in the other
        ' sections get balloon tooltips.
        Me.cmdDeleteFahrtenbuchItem.Text = MyNSLabels.GetItem(111, cSettings.SprachID)

        ' UC_Tanken
        Me.lvTankdaten.Columns(2).Text = MyNSLabels.GetItem(112, cSettings.SprachID)
        Me.lvTankdaten.Columns(3).Text = MyNSLabels.GetItem(113, cSettings.SprachID)
        Me.lvTankdaten.Columns(4).Text = MyNSLabels.GetItem(114, cSettings.SprachID)
        Me.lvTankdaten.Columns(5).Text = MyNSLabels.GetItem(115, cSettings.SprachID)
        Me.lvTankdaten.Columns(6).Text = MyNSLabels.GetItem(116, cSettings.SprachID)
        Me.lvTankdaten.Columns(7).Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        Me.lvTankdaten.Columns(8).Text = MyNSLabels.GetItem(118, cSettings.SprachID)
        Me.lvTankdaten.Columns(9).Text = MyNSLabels.GetItem(119, cSettings.SprachID)
        Me.lvTankdaten.Columns(10).Text = MyNSLabels.GetItem(120, cSettings.SprachID)
        Me.lvTankdaten.Columns(11).Text = MyNSLabels.GetItem(121, cSettings.SprachID)
        Me.lvTankdaten.Columns(12).Text = MyNSLabels.GetItem(122, cSettings.SprachID)
        Me.lvTankdaten.Columns(13).Text = MyNSLabels.GetItem(123, cSettings.SprachID)
        Me.lvTankdaten.Columns(14).Text = MyNSLabels.GetItem(109, cSettings.SprachID)
        Me.lvTankdaten.Columns(15).Text = MyNSLabels.GetItem(110, cSettings.SprachID)
        Me.BallTT.SetBalloonText(cmdDeleteTankItem, MyNSLabels.GetItem(124, cSettings.SprachID))
        ' IDs 125 and 126 are read again by lblZeitraum and lblÜbrigeKostenZeitraumBis, so both
        ' period selectors share their wording.
        Me.lblTankenZeitraum.Text = MyNSLabels.GetItem(125, cSettings.SprachID)
        Me.lblTankenBis.Text = MyNSLabels.GetItem(126, cSettings.SprachID)
        Me.lblTankenTotalLiterpreis.Text = MyNSLabels.GetItem(127, cSettings.SprachID)
        Me.lblTankenTotalRabattCHF.Text = MyNSLabels.GetItem(128, cSettings.SprachID)
        Me.lblTankenTotalPreisCHF.Text = MyNSLabels.GetItem(129, cSettings.SprachID)
        Me.lblTankenVerbrauch.Text = MyNSLabels.GetItem(130, cSettings.SprachID)

        ' UC_Übrige Kosten
        Me.lvÜbrigeKosten.Columns(2).Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(3).Text = MyNSLabels.GetItem(131, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(4).Text = MyNSLabels.GetItem(132, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(5).Text = MyNSLabels.GetItem(133, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(6).Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(7).Text = MyNSLabels.GetItem(134, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(8).Text = MyNSLabels.GetItem(135, cSettings.SprachID)
        Me.lvÜbrigeKosten.Columns(9).Text = MyNSLabels.GetItem(123, cSettings.SprachID)
        Me.BallTT.SetBalloonText(cmdDeleteÜbrigeKosten, MyNSLabels.GetItem(136, cSettings.SprachID))
        Me.lblZeitraum.Text = MyNSLabels.GetItem(125, cSettings.SprachID)
        Me.lblÜbrigeKostenZeitraumBis.Text = MyNSLabels.GetItem(126, cSettings.SprachID)

        ' UC_Übersicht
        Me.BallTT.SetBalloonText(cmdAddDokument, MyNSLabels.GetItem(137, cSettings.SprachID))
        Me.BallTT.SetBalloonText(cmdDeleteDokument, MyNSLabels.GetItem(138, cSettings.SprachID))
        Me.BallTT.SetBalloonText(cmdDokumentOpen, MyNSLabels.GetItem(139, cSettings.SprachID))
        Me.BallTT.SetBalloonText(cmdDokumentOrdnerÖffnen, MyNSLabels.GetItem(140, cSettings.SprachID))

        ' UC_Schlüssel
        Me.lvSchlüssel.Columns(2).Text = MyNSLabels.GetItem(141, cSettings.SprachID)
        Me.lvSchlüssel.Columns(3).Text = MyNSLabels.GetItem(142, cSettings.SprachID)
        Me.lvSchlüssel.Columns(4).Text = MyNSLabels.GetItem(143, cSettings.SprachID)
        Me.lvSchlüssel.Columns(5).Text = MyNSLabels.GetItem(144, cSettings.SprachID)
        Me.lvSchlüssel.Columns(6).Text = MyNSLabels.GetItem(145, cSettings.SprachID)
        Me.lvSchlüssel.Columns(7).Text = MyNSLabels.GetItem(146, cSettings.SprachID)
        Me.lvSchlüssel.Columns(8).Text = MyNSLabels.GetItem(147, cSettings.SprachID)
        Me.lvSchlüssel.Columns(9).Text = MyNSLabels.GetItem(148, cSettings.SprachID)
        Me.lvSchlüssel.Columns(10).Text = MyNSLabels.GetItem(149, cSettings.SprachID)
        Me.lvSchlüssel.Columns(11).Text = MyNSLabels.GetItem(123, cSettings.SprachID)
        Me.BallTT.SetBalloonText(cmdSchlüsselAdd, MyNSLabels.GetItem(150, cSettings.SprachID))
        Me.BallTT.SetBalloonText(cmdSchlüsselDelete, MyNSLabels.GetItem(151, cSettings.SprachID))

        ' UC_Reifen
        Me.lvReifen.Columns(2).Text = MyNSLabels.GetItem(152, cSettings.SprachID)
        Me.lvReifen.Columns(3).Text = MyNSLabels.GetItem(153, cSettings.SprachID)
        Me.lvReifen.Columns(4).Text = MyNSLabels.GetItem(17, cSettings.SprachID)
        Me.lvReifen.Columns(5).Text = MyNSLabels.GetItem(154, cSettings.SprachID)
        Me.lvReifen.Columns(6).Text = MyNSLabels.GetItem(155, cSettings.SprachID)
        Me.lvReifen.Columns(7).Text = MyNSLabels.GetItem(156, cSettings.SprachID)
        Me.lvReifen.Columns(8).Text = MyNSLabels.GetItem(67, cSettings.SprachID)
        Me.lvReifen.Columns(9).Text = MyNSLabels.GetItem(68, cSettings.SprachID)
        Me.lvReifen.Columns(10).Text = MyNSLabels.GetItem(159, cSettings.SprachID)
        Me.lvReifen.Columns(11).Text = MyNSLabels.GetItem(160, cSettings.SprachID)
        Me.lvReifen.Columns(12).Text = MyNSLabels.GetItem(161, cSettings.SprachID)
        Me.lvReifen.Columns(13).Text = MyNSLabels.GetItem(162, cSettings.SprachID)
        Me.lvReifen.Columns(14).Text = MyNSLabels.GetItem(163, cSettings.SprachID)
        Me.lvReifen.Columns(15).Text = MyNSLabels.GetItem(164, cSettings.SprachID)
        Me.lvReifen.Columns(16).Text = MyNSLabels.GetItem(165, cSettings.SprachID)
        Me.lvReifen.Columns(17).Text = MyNSLabels.GetItem(166, cSettings.SprachID)
        Me.lvReifen.Columns(18).Text = MyNSLabels.GetItem(167, cSettings.SprachID)
        Me.lvReifen.Columns(19).Text = MyNSLabels.GetItem(168, cSettings.SprachID)
        Me.lvReifen.Columns(20).Text = MyNSLabels.GetItem(123, cSettings.SprachID)
        Me.BallTT.SetBalloonText(cmdDeleteReifen, MyNSLabels.GetItem(169, cSettings.SprachID))

        ' UC_Reparaturen
        Me.lvReparaturen.Columns(2).Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        Me.lvReparaturen.Columns(3).Text = MyNSLabels.GetItem(170, cSettings.SprachID)
        Me.lvReparaturen.Columns(4).Text = MyNSLabels.GetItem(171, cSettings.SprachID)
        Me.lvReparaturen.Columns(5).Text = MyNSLabels.GetItem(132, cSettings.SprachID)
        Me.lvReparaturen.Columns(6).Text = MyNSLabels.GetItem(133, cSettings.SprachID)
        Me.lvReparaturen.Columns(7).Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        Me.lvReparaturen.Columns(8).Text = MyNSLabels.GetItem(172, cSettings.SprachID)
        Me.lvReparaturen.Columns(9).Text = MyNSLabels.GetItem(154, cSettings.SprachID)

        Me.BallTT.SetBalloonText(cmdRepDelete, MyNSLabels.GetItem(173, cSettings.SprachID))

        ' UC_Schäden
        Me.lvSchäden.Columns(2).Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        Me.lvSchäden.Columns(3).Text = MyNSLabels.GetItem(83, cSettings.SprachID)
        Me.lvSchäden.Columns(4).Text = MyNSLabels.GetItem(81, cSettings.SprachID)
        Me.lvSchäden.Columns(5).Text = MyNSLabels.GetItem(174, cSettings.SprachID)
        Me.lvSchäden.Columns(6).Text = MyNSLabels.GetItem(171, cSettings.SprachID)
        Me.lvSchäden.Columns(7).Text = MyNSLabels.GetItem(176, cSettings.SprachID)
        Me.lvSchäden.Columns(8).Text = MyNSLabels.GetItem(177, cSettings.SprachID)
        Me.lvSchäden.Columns(9).Text = MyNSLabels.GetItem(178, cSettings.SprachID)
        Me.lvSchäden.Columns(10).Text = MyNSLabels.GetItem(179, cSettings.SprachID)
        Me.lvSchäden.Columns(11).Text = MyNSLabels.GetItem(69, cSettings.SprachID)
        ' Refreshpanel is called right after CaptionText is assigned, so the refresh runs with the
        ' new caption already in place.
        Me.ppnlSchadendetails.CaptionText = MyNSLabels.GetItem(180, cSettings.SprachID)
        Me.ppnlSchadendetails.Refreshpanel()
        Me.lblSchadenNr.Text = MyNSLabels.GetItem(176, cSettings.SprachID)
        Me.lblSchadenKmStand.Text = MyNSLabels.GetItem(171, cSettings.SprachID)
        Me.lblSchadenBetrag.Text = MyNSLabels.GetItem(177, cSettings.SprachID)
        Me.lblSchadenBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)
        Me.cmdSchadenDelete.Text = MyNSLabels.GetItem(181, cSettings.SprachID)

        ' Lizenzinfos
        Me.lblLizenziert.Text = MyNSLabels.GetItem(460, cSettings.SprachID)
        ' PNLLizenzangaben
        Me.pnlLizenzangaben.CaptionText = MyNSLabels.GetItem(458, cSettings.SprachID)
        Me.pnlDashboardTermine.CaptionText = MyNSLabels.GetItem(461, cSettings.SprachID)
        Me.pnlDashboardTanken.CaptionText = MyNSLabels.GetItem(462, cSettings.SprachID)
        ' All three captions are assigned before any of the three panels is refreshed, so each
        ' refresh sees its final caption.
        Me.pnlLizenzangaben.Refreshpanel()
        Me.pnlDashboardTermine.Refreshpanel()
        Me.pnlDashboardTanken.Refreshpanel()
        Me.lblLizenziertAm.Text = MyNSLabels.GetItem(459, cSettings.SprachID)

        ' Dashboard
        Me.lvDashboardTermine.Columns(1).Text = MyNSLabels.GetItem(80, cSettings.SprachID)
        Me.lvDashboardTermine.Columns(2).Text = MyNSLabels.GetItem(81, cSettings.SprachID)
        Me.lvDashboardTermine.Columns(3).Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        Me.lvDashboardTermine.Columns(4).Text = MyNSLabels.GetItem(83, cSettings.SprachID)

        ' These columns reuse lvTankdaten IDs (112, 114, 127, 128, 117, 121), but at different
        ' positions. For example, ID 114 heads column 4 in lvTankdaten and column 3 here. Column 2
        ' reads ID 171.
        Me.lvDashboardTanken.Columns(1).Text = MyNSLabels.GetItem(112, cSettings.SprachID)
        Me.lvDashboardTanken.Columns(2).Text = MyNSLabels.GetItem(171, cSettings.SprachID)
        Me.lvDashboardTanken.Columns(3).Text = MyNSLabels.GetItem(114, cSettings.SprachID)
        Me.lvDashboardTanken.Columns(4).Text = MyNSLabels.GetItem(127, cSettings.SprachID)
        Me.lvDashboardTanken.Columns(5).Text = MyNSLabels.GetItem(128, cSettings.SprachID)
        Me.lvDashboardTanken.Columns(6).Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        Me.lvDashboardTanken.Columns(7).Text = MyNSLabels.GetItem(121, cSettings.SprachID)

    End Sub

    ''' <summary>
    ''' The connections are opened only when Conn reports ConnectionState.Closed. Any other state
    ''' skips both open calls. After that check, the lookup combo boxes are filled in a fixed order.
    ''' </summary>
    Public Sub LoadBasisData()
        If Conn.State = ConnectionState.Closed Then
            ' Datenbankverbindung eröffnen
            MainCLS.OpenConnection()
            MainCLS.OpenOLEDBConnection()

        End If
        MainCLS.LoadHersteller(cmbHersteller)
        ' cmbBaureihe is loaded with a fixed 0L argument, which does not depend on the value
        ' cmbHersteller holds after the line above.
        MainCLS.LoadBaureihe(cmbBaureihe, 0L)
        MainCLS.LoadKlasse(cmbKlasse)
        MainCLS.LoadTreibstoff(cmbTreibstoffart)
        MainCLS.LoadAufbau(cmbAufbau)
        MainCLS.LoadZulassungsart(cmbZulassungsart)
        MainCLS.LoadGruppen(cmbKontaktGruppe)
    End Sub

    ''' <summary>
    ''' Refreshes the contact, trip, fuel, cost, key, document, appointment, dashboard, tyre, repair
    ''' and damage lists one after another. Unlike LoadBasisData, it neither checks nor opens Conn.
    ''' If any call throws, the lists after it are not refreshed.
    ''' </summary>
    Private Sub LoadDetailData()
        MainCLS.UpdateKontakte(lvKontakte)
        MainCLS.UpdateFahrtenbuch(LVFahrtenbuch)
        MainCLS.LoadFahrtenArten(cmbFilterFahrt)
        ' CDate converts the pickers' Text using the current culture. If the text cannot be read
        ' as a date, an InvalidCastException is raised, and the remaining lists are not loaded.
        MainCLS.UpdateTankdaten(lvTankdaten, CDate(dtpTankenDatumAb.Text), CDate(dtpTankenDatumBis.Text))
        ' The cost list uses its own date pickers, independent of the fuel range above, so the two
        ' lists can cover different periods.
        MainCLS.UpdateÜbrigeKosten(lvÜbrigeKosten, CDate(dtpStartDatum.Text), CDate(dtpBisDatum.Text))
        MainCLS.UpdateSchlüssel(lvSchlüssel)
        ' Documents are loaded by a method of frmMain itself rather than by MainCLS, unlike the
        ' calls around it.
        LoadDokumente()
        MainCLS.ShowTermine(lvTermine)
        MainCLS.ShowDashboardTanken(lvDashboardTanken)
        MainCLS.ShowReifen(lvReifen)
        MainCLS.ShowReparaturen(lvReparaturen, False, "", "")
        MainCLS.ShowSchäden(lvSchäden)
    End Sub
End Class

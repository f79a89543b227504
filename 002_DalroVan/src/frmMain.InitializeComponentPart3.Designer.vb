Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlFahrtenbuch.Name = "pnlFahrtenbuch"
        Me.pnlFahrtenbuch.Size = New System.Drawing.Size(129, 167)
        Me.pnlFahrtenbuch.TabIndex = 84
        '
        'cmdDeleteFahrtenbuchItem
        '
        Me.cmdDeleteFahrtenbuchItem.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteFahrtenbuchItem, "Fahrtenbucheintrag löschen")
        Me.cmdDeleteFahrtenbuchItem.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteFahrtenbuchItem.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDeleteFahrtenbuchItem.Image = CType(resources.GetObject("cmdDeleteFahrtenbuchItem.Image"), System.Drawing.Image)
        Me.cmdDeleteFahrtenbuchItem.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteFahrtenbuchItem.Location = New System.Drawing.Point(35, 109)
        Me.cmdDeleteFahrtenbuchItem.Name = "cmdDeleteFahrtenbuchItem"
        Me.cmdDeleteFahrtenbuchItem.Size = New System.Drawing.Size(33, 28)
        Me.cmdDeleteFahrtenbuchItem.TabIndex = 87
        Me.cmdDeleteFahrtenbuchItem.UseVisualStyleBackColor = True
        '
        'cmbFilterFahrt
        '
        Me.BallTT.SetBalloonText(Me.cmbFilterFahrt, Nothing)
        Me.cmbFilterFahrt.FormattingEnabled = True
        Me.cmbFilterFahrt.Items.AddRange(New Object() {"Alle anzeigen", "Aktive anzeigen", "Inaktive anzeigen"})
        Me.cmbFilterFahrt.Location = New System.Drawing.Point(128, 112)
        Me.cmbFilterFahrt.Name = "cmbFilterFahrt"
        Me.cmbFilterFahrt.Size = New System.Drawing.Size(155, 21)
        Me.cmbFilterFahrt.TabIndex = 85
        Me.cmbFilterFahrt.Text = "Alle anzeigen"
        '
        'lblFilterFahrt
        '
        Me.lblFilterFahrt.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblFilterFahrt, Nothing)
        Me.lblFilterFahrt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterFahrt.Location = New System.Drawing.Point(77, 116)
        Me.lblFilterFahrt.Name = "lblFilterFahrt"
        Me.lblFilterFahrt.Size = New System.Drawing.Size(33, 14)
        Me.lblFilterFahrt.TabIndex = 84
        Me.lblFilterFahrt.Text = "Filter "
        '
        'cmdAddFahrt
        '
        Me.cmdAddFahrt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddFahrt, Nothing)
        Me.cmdAddFahrt.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddFahrt.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdAddFahrt.Image = CType(resources.GetObject("cmdAddFahrt.Image"), System.Drawing.Image)
        Me.cmdAddFahrt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddFahrt.Location = New System.Drawing.Point(3, 108)
        Me.cmdAddFahrt.Name = "cmdAddFahrt"
        Me.cmdAddFahrt.Size = New System.Drawing.Size(33, 28)
        Me.cmdAddFahrt.TabIndex = 83
        Me.cmdAddFahrt.UseVisualStyleBackColor = True
        '
        'LVFahrtenbuch
        '
        Me.LVFahrtenbuch.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.LVFahrtenbuch, Nothing)
        Me.LVFahrtenbuch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cIDFahrten, Me.cNR, Me.cAbfahrtAnkuft, Me.cVB, Me.cVonKmBisKm, Me.colGefKm, Me.cFK, Me.colArt, Me.colAnlass, Me.colBemerkungen, Me.colErfassdatum, Me.colErfassZeit})
        Me.LVFahrtenbuch.FullRowSelect = True
        Me.LVFahrtenbuch.GridLines = True
        Me.LVFahrtenbuch.HideSelection = False
        Me.LVFahrtenbuch.HotTracking = True
        Me.LVFahrtenbuch.HoverSelection = True
        Me.LVFahrtenbuch.Location = New System.Drawing.Point(3, 5)
        Me.LVFahrtenbuch.MultiSelect = False
        Me.LVFahrtenbuch.Name = "LVFahrtenbuch"
        Me.LVFahrtenbuch.Size = New System.Drawing.Size(704, 101)
        Me.LVFahrtenbuch.TabIndex = 64
        Me.LVFahrtenbuch.UseCompatibleStateImageBehavior = False
        Me.LVFahrtenbuch.View = System.Windows.Forms.View.Details
        '
        'cIDFahrten
        '
        Me.cIDFahrten.Text = "ID"
        Me.cIDFahrten.Width = 0
        '
        'cNR
        '
        Me.cNR.Text = "Nr"
        Me.cNR.Width = 40
        '
        'cAbfahrtAnkuft
        '
        Me.cAbfahrtAnkuft.Text = "Abfahrt / Ankunft"
        Me.cAbfahrtAnkuft.Width = 160
        '
        'cVB
        '
        Me.cVB.Text = "Von / Bis"
        Me.cVB.Width = 200
        '
        'cVonKmBisKm
        '
        Me.cVonKmBisKm.Text = "Von Km / Bis Km"
        Me.cVonKmBisKm.Width = 110
        '
        'colGefKm
        '
        Me.colGefKm.Text = "Gef. Km"
        '
        'cFK
        '
        Me.cFK.Text = "Fahrer / Kennzeichen"
        Me.cFK.Width = 130
        '
        'colArt
        '
        Me.colArt.Text = "Art"
        Me.colArt.Width = 120
        '
        'colAnlass
        '
        Me.colAnlass.Text = "Anlass"
        Me.colAnlass.Width = 120
        '
        'colBemerkungen
        '
        Me.colBemerkungen.Text = "Bemerkungen"
        Me.colBemerkungen.Width = 150
        '
        'colErfassdatum
        '
        Me.colErfassdatum.Text = "Erfassdatum"
        Me.colErfassdatum.Width = 70
        '
        'colErfassZeit
        '
        Me.colErfassZeit.Text = "Erfasszeit"
        Me.colErfassZeit.Width = 70
        '
        'PNLTankdaten
        '
        Me.BallTT.SetBalloonText(Me.PNLTankdaten, Nothing)
        Me.PNLTankdaten.Controls.Add(Me.cmdTankenDiagram)
        Me.PNLTankdaten.Controls.Add(Me.cmdDruckenTankenDaten)
        Me.PNLTankdaten.Controls.Add(Me.pnlTankenTotal)
        Me.PNLTankdaten.Controls.Add(Me.dtpTankenDatumBis)
        Me.PNLTankdaten.Controls.Add(Me.lblTankenBis)
        Me.PNLTankdaten.Controls.Add(Me.dtpTankenDatumAb)
        Me.PNLTankdaten.Controls.Add(Me.lblTankenZeitraum)
        Me.PNLTankdaten.Controls.Add(Me.cmdDeleteTankItem)
        Me.PNLTankdaten.Controls.Add(Me.cmdAddTankDaten)
        Me.PNLTankdaten.Controls.Add(Me.lvTankdaten)
        Me.PNLTankdaten.Location = New System.Drawing.Point(498, 473)
        Me.PNLTankdaten.Name = "PNLTankdaten"
        Me.PNLTankdaten.Size = New System.Drawing.Size(124, 181)
        Me.PNLTankdaten.TabIndex = 86
        '
        'cmdTankenDiagram
        '
        Me.cmdTankenDiagram.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdTankenDiagram, "Tankdaten Verlaufs-Diagramme")
        Me.cmdTankenDiagram.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdTankenDiagram.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdTankenDiagram.Image = CType(resources.GetObject("cmdTankenDiagram.Image"), System.Drawing.Image)
        Me.cmdTankenDiagram.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdTankenDiagram.Location = New System.Drawing.Point(631, 130)
        Me.cmdTankenDiagram.Name = "cmdTankenDiagram"
        Me.cmdTankenDiagram.Size = New System.Drawing.Size(33, 29)
        Me.cmdTankenDiagram.TabIndex = 94
        Me.cmdTankenDiagram.UseVisualStyleBackColor = True
        '
        'cmdDruckenTankenDaten
        '
        Me.cmdDruckenTankenDaten.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDruckenTankenDaten, "Tankdaten drucken")
        Me.cmdDruckenTankenDaten.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDruckenTankenDaten.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDruckenTankenDaten.Image = CType(resources.GetObject("cmdDruckenTankenDaten.Image"), System.Drawing.Image)
        Me.cmdDruckenTankenDaten.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDruckenTankenDaten.Location = New System.Drawing.Point(597, 130)
        Me.cmdDruckenTankenDaten.Name = "cmdDruckenTankenDaten"
        Me.cmdDruckenTankenDaten.Size = New System.Drawing.Size(33, 29)
        Me.cmdDruckenTankenDaten.TabIndex = 93
        Me.cmdDruckenTankenDaten.UseVisualStyleBackColor = True
        '
        'pnlTankenTotal
        '
        Me.BallTT.SetBalloonText(Me.pnlTankenTotal, Nothing)
        Me.pnlTankenTotal.Controls.Add(Me.txtTankenVerbrauch)
        Me.pnlTankenTotal.Controls.Add(Me.lblTankenVerbrauch)
        Me.pnlTankenTotal.Controls.Add(Me.lblTankenTotalPreisCHF)
        Me.pnlTankenTotal.Controls.Add(Me.lblTankenTotalRabattCHF)
        Me.pnlTankenTotal.Controls.Add(Me.lblTankenTotalLiterpreis)
        Me.pnlTankenTotal.Controls.Add(Me.lblTankenLiter)
        Me.pnlTankenTotal.Controls.Add(Me.txtTankenTotalPreisTotal)
        Me.pnlTankenTotal.Controls.Add(Me.txtTankenTotalRabatt)
        Me.pnlTankenTotal.Controls.Add(Me.txtTankenTotalPreis)
        Me.pnlTankenTotal.Controls.Add(Me.txtTankenTotalLiter)
        Me.pnlTankenTotal.Controls.Add(Me.lblTankenTotal)
        Me.pnlTankenTotal.Location = New System.Drawing.Point(230, 130)
        Me.pnlTankenTotal.Name = "pnlTankenTotal"
        Me.pnlTankenTotal.Size = New System.Drawing.Size(361, 50)
        Me.pnlTankenTotal.TabIndex = 92
        '
        'txtTankenVerbrauch
        '
        Me.BallTT.SetBalloonText(Me.txtTankenVerbrauch, Nothing)
        Me.txtTankenVerbrauch.Location = New System.Drawing.Point(245, 22)
        Me.txtTankenVerbrauch.Name = "txtTankenVerbrauch"
        Me.txtTankenVerbrauch.Size = New System.Drawing.Size(108, 15)
        Me.txtTankenVerbrauch.TabIndex = 99
        '
        'lblTankenVerbrauch
        '
        Me.lblTankenVerbrauch.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenVerbrauch, Nothing)
        Me.lblTankenVerbrauch.Location = New System.Drawing.Point(244, 5)
        Me.lblTankenVerbrauch.Name = "lblTankenVerbrauch"
        Me.lblTankenVerbrauch.Size = New System.Drawing.Size(103, 13)
        Me.lblTankenVerbrauch.TabIndex = 98
        Me.lblTankenVerbrauch.Text = "Verbrauch / 100 Km"
        '
        'lblTankenTotalPreisCHF
        '
        Me.lblTankenTotalPreisCHF.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenTotalPreisCHF, Nothing)
        Me.lblTankenTotalPreisCHF.Location = New System.Drawing.Point(196, 5)
        Me.lblTankenTotalPreisCHF.Name = "lblTankenTotalPreisCHF"
        Me.lblTankenTotalPreisCHF.Size = New System.Drawing.Size(42, 13)
        Me.lblTankenTotalPreisCHF.TabIndex = 97
        Me.lblTankenTotalPreisCHF.Text = "Summe"
        '
        'lblTankenTotalRabattCHF
        '
        Me.lblTankenTotalRabattCHF.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenTotalRabattCHF, Nothing)
        Me.lblTankenTotalRabattCHF.Location = New System.Drawing.Point(138, 5)
        Me.lblTankenTotalRabattCHF.Name = "lblTankenTotalRabattCHF"
        Me.lblTankenTotalRabattCHF.Size = New System.Drawing.Size(39, 13)
        Me.lblTankenTotalRabattCHF.TabIndex = 96
        Me.lblTankenTotalRabattCHF.Text = "Rabatt"
        '
        'lblTankenTotalLiterpreis
        '
        Me.lblTankenTotalLiterpreis.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenTotalLiterpreis, Nothing)
        Me.lblTankenTotalLiterpreis.Location = New System.Drawing.Point(87, 5)
        Me.lblTankenTotalLiterpreis.Name = "lblTankenTotalLiterpreis"
        Me.lblTankenTotalLiterpreis.Size = New System.Drawing.Size(49, 13)
        Me.lblTankenTotalLiterpreis.TabIndex = 95
        Me.lblTankenTotalLiterpreis.Text = "Literpreis"
        '
        'lblTankenLiter
        '
        Me.lblTankenLiter.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenLiter, Nothing)
        Me.lblTankenLiter.Location = New System.Drawing.Point(33, 5)
        Me.lblTankenLiter.Name = "lblTankenLiter"
        Me.lblTankenLiter.Size = New System.Drawing.Size(27, 13)
        Me.lblTankenLiter.TabIndex = 94
        Me.lblTankenLiter.Text = "Liter"
        '
        'txtTankenTotalPreisTotal
        '
        Me.BallTT.SetBalloonText(Me.txtTankenTotalPreisTotal, Nothing)
        Me.txtTankenTotalPreisTotal.Location = New System.Drawing.Point(197, 22)
        Me.txtTankenTotalPreisTotal.Name = "txtTankenTotalPreisTotal"
        Me.txtTankenTotalPreisTotal.Size = New System.Drawing.Size(42, 15)
        Me.txtTankenTotalPreisTotal.TabIndex = 93
        '
        'txtTankenTotalRabatt
        '
        Me.BallTT.SetBalloonText(Me.txtTankenTotalRabatt, Nothing)
        Me.txtTankenTotalRabatt.Location = New System.Drawing.Point(139, 22)
        Me.txtTankenTotalRabatt.Name = "txtTankenTotalRabatt"
        Me.txtTankenTotalRabatt.Size = New System.Drawing.Size(54, 15)
        Me.txtTankenTotalRabatt.TabIndex = 92
        '
        'txtTankenTotalPreis
        '
        Me.BallTT.SetBalloonText(Me.txtTankenTotalPreis, Nothing)
        Me.txtTankenTotalPreis.Location = New System.Drawing.Point(90, 22)
        Me.txtTankenTotalPreis.Name = "txtTankenTotalPreis"
        Me.txtTankenTotalPreis.Size = New System.Drawing.Size(48, 15)
        Me.txtTankenTotalPreis.TabIndex = 91
        '
        'txtTankenTotalLiter
        '
        Me.BallTT.SetBalloonText(Me.txtTankenTotalLiter, Nothing)
        Me.txtTankenTotalLiter.Location = New System.Drawing.Point(36, 22)
        Me.txtTankenTotalLiter.Name = "txtTankenTotalLiter"
        Me.txtTankenTotalLiter.Size = New System.Drawing.Size(53, 15)
        Me.txtTankenTotalLiter.TabIndex = 90
        '
        'lblTankenTotal
        '
        Me.lblTankenTotal.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenTotal, Nothing)
        Me.lblTankenTotal.Location = New System.Drawing.Point(3, 22)
        Me.lblTankenTotal.Name = "lblTankenTotal"
        Me.lblTankenTotal.Size = New System.Drawing.Size(34, 13)
        Me.lblTankenTotal.TabIndex = 89
        Me.lblTankenTotal.Text = "Total:"
        '
        'dtpTankenDatumBis
        '
        Me.BallTT.SetBalloonText(Me.dtpTankenDatumBis, Nothing)
        Me.dtpTankenDatumBis.CustomFormat = "dd.MM.yyyy"
        Me.dtpTankenDatumBis.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTankenDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTankenDatumBis.Location = New System.Drawing.Point(128, 147)
        Me.dtpTankenDatumBis.Name = "dtpTankenDatumBis"
        Me.dtpTankenDatumBis.Size = New System.Drawing.Size(96, 20)
        Me.dtpTankenDatumBis.TabIndex = 91
        Me.dtpTankenDatumBis.Value = New Date(2022, 7, 28, 15, 0, 0, 0)
        '
        'lblTankenBis
        '
        Me.lblTankenBis.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenBis, Nothing)
        Me.lblTankenBis.Location = New System.Drawing.Point(102, 150)
        Me.lblTankenBis.Name = "lblTankenBis"
        Me.lblTankenBis.Size = New System.Drawing.Size(20, 13)
        Me.lblTankenBis.TabIndex = 90
        Me.lblTankenBis.Text = "bis"
        '
        'dtpTankenDatumAb
        '
        Me.BallTT.SetBalloonText(Me.dtpTankenDatumAb, Nothing)
        Me.dtpTankenDatumAb.CustomFormat = "dd.MM.yyyy"
        Me.dtpTankenDatumAb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTankenDatumAb.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTankenDatumAb.Location = New System.Drawing.Point(128, 128)
        Me.dtpTankenDatumAb.Name = "dtpTankenDatumAb"
        Me.dtpTankenDatumAb.Size = New System.Drawing.Size(96, 20)
        Me.dtpTankenDatumAb.TabIndex = 89
        Me.dtpTankenDatumAb.Value = New Date(2022, 7, 28, 15, 0, 0, 0)
        '
        'lblTankenZeitraum
        '
        Me.lblTankenZeitraum.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTankenZeitraum, Nothing)
        Me.lblTankenZeitraum.Location = New System.Drawing.Point(74, 131)
        Me.lblTankenZeitraum.Name = "lblTankenZeitraum"
        Me.lblTankenZeitraum.Size = New System.Drawing.Size(48, 13)
        Me.lblTankenZeitraum.TabIndex = 88
        Me.lblTankenZeitraum.Text = "Zeitraum"
        '
        'cmdDeleteTankItem
        '
        Me.cmdDeleteTankItem.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteTankItem, "Tankeintrag löschen")
        Me.cmdDeleteTankItem.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteTankItem.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDeleteTankItem.Image = CType(resources.GetObject("cmdDeleteTankItem.Image"), System.Drawing.Image)
        Me.cmdDeleteTankItem.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteTankItem.Location = New System.Drawing.Point(35, 124)
        Me.cmdDeleteTankItem.Name = "cmdDeleteTankItem"
        Me.cmdDeleteTankItem.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteTankItem.TabIndex = 87
        Me.cmdDeleteTankItem.UseVisualStyleBackColor = True
        '
        'cmdAddTankDaten
        '
        Me.cmdAddTankDaten.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddTankDaten, Nothing)
        Me.cmdAddTankDaten.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddTankDaten.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdAddTankDaten.Image = CType(resources.GetObject("cmdAddTankDaten.Image"), System.Drawing.Image)
        Me.cmdAddTankDaten.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddTankDaten.Location = New System.Drawing.Point(3, 124)
        Me.cmdAddTankDaten.Name = "cmdAddTankDaten"
        Me.cmdAddTankDaten.Size = New System.Drawing.Size(33, 29)
        Me.cmdAddTankDaten.TabIndex = 83
        Me.cmdAddTankDaten.UseVisualStyleBackColor = True
        '
        'lvTankdaten
        '
        Me.lvTankdaten.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvTankdaten, Nothing)
        Me.lvTankdaten.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cID, Me.cNummer, Me.cDatumZeit, Me.cKMStand, Me.cLiter, Me.cLiterPreis, Me.cRabatt, Me.cTotal, Me.cMwStBeleg, Me.cTankstelle, Me.cTankOrt, Me.cTreibstoffArt, Me.cKartennummer, Me.cBemerkungen, Me.cErfassDatum, Me.cErfassZeit})
        Me.lvTankdaten.FullRowSelect = True
        Me.lvTankdaten.GridLines = True
        Me.lvTankdaten.HideSelection = False
        Me.lvTankdaten.HotTracking = True
        Me.lvTankdaten.HoverSelection = True
        Me.lvTankdaten.Location = New System.Drawing.Point(4, 7)
        Me.lvTankdaten.MultiSelect = False
        Me.lvTankdaten.Name = "lvTankdaten"
        Me.lvTankdaten.Size = New System.Drawing.Size(1427, 115)
        Me.lvTankdaten.TabIndex = 64
        Me.lvTankdaten.UseCompatibleStateImageBehavior = False
        Me.lvTankdaten.View = System.Windows.Forms.View.Details
        '
        'cID
        '
        Me.cID.Text = "ID"
        Me.cID.Width = 0
        '
        'cNummer
        '
        Me.cNummer.Text = "Nr"
        Me.cNummer.Width = 40
        '
        'cDatumZeit
        '
        Me.cDatumZeit.Text = "Datum / Zeit"
        Me.cDatumZeit.Width = 120
        '
        'cKMStand
        '
        Me.cKMStand.Text = "KM-Stand"
        Me.cKMStand.Width = 80
        '
        'cLiter
        '
        Me.cLiter.Text = "Liter"
        '
        'cLiterPreis
        '
        Me.cLiterPreis.Text = "Literpreis"
        '
        'cRabatt
        '
        Me.cRabatt.Text = "Rabatt"
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.Width = 70
        '
        'cMwStBeleg
        '
        Me.cMwStBeleg.Text = "MwSt-Beleg"
        Me.cMwStBeleg.Width = 80
        '
        'cTankstelle
        '
        Me.cTankstelle.Text = "Tankstelle"
        Me.cTankstelle.Width = 120
        '
        'cTankOrt
        '
        Me.cTankOrt.Text = "Tank-Ort"
        Me.cTankOrt.Width = 120
        '
        'cTreibstoffArt
        '
        Me.cTreibstoffArt.Text = "Treibst.-Art"
        Me.cTreibstoffArt.Width = 100
        '
        'cKartennummer
        '
        Me.cKartennummer.Text = "Kartennummer"
        Me.cKartennummer.Width = 100
        '
        'cBemerkungen
        '
        Me.cBemerkungen.Text = "Bemerkungen"
        Me.cBemerkungen.Width = 280
        '
        'cErfassDatum
        '
        Me.cErfassDatum.Text = "Erfass-Datum"
        '
        'cErfassZeit
        '
        Me.cErfassZeit.Text = "Erfass-Zeit"
        '
        'pnlÜbrigeKosten
        '
        Me.BallTT.SetBalloonText(Me.pnlÜbrigeKosten, Nothing)
        Me.pnlÜbrigeKosten.Controls.Add(Me.cmdDeleteÜbrigeKosten)
        Me.pnlÜbrigeKosten.Controls.Add(Me.dtpBisDatum)
        Me.pnlÜbrigeKosten.Controls.Add(Me.lblÜbrigeKostenZeitraumBis)
        Me.pnlÜbrigeKosten.Controls.Add(Me.dtpStartDatum)
        Me.pnlÜbrigeKosten.Controls.Add(Me.lblZeitraum)
        Me.pnlÜbrigeKosten.Controls.Add(Me.cmdAddKosten)
        Me.pnlÜbrigeKosten.Controls.Add(Me.lvÜbrigeKosten)
        Me.pnlÜbrigeKosten.Location = New System.Drawing.Point(824, 357)
        Me.pnlÜbrigeKosten.Name = "pnlÜbrigeKosten"
        Me.pnlÜbrigeKosten.Size = New System.Drawing.Size(169, 184)
        Me.pnlÜbrigeKosten.TabIndex = 87
        '
        'cmdDeleteÜbrigeKosten
        '
        Me.cmdDeleteÜbrigeKosten.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteÜbrigeKosten, "Eintrag übrige Kosten löschen")
        Me.cmdDeleteÜbrigeKosten.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteÜbrigeKosten.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDeleteÜbrigeKosten.Image = CType(resources.GetObject("cmdDeleteÜbrigeKosten.Image"), System.Drawing.Image)
        Me.cmdDeleteÜbrigeKosten.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteÜbrigeKosten.Location = New System.Drawing.Point(34, 117)
        Me.cmdDeleteÜbrigeKosten.Name = "cmdDeleteÜbrigeKosten"
        Me.cmdDeleteÜbrigeKosten.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteÜbrigeKosten.TabIndex = 86
        Me.cmdDeleteÜbrigeKosten.UseVisualStyleBackColor = True
        '
        'dtpBisDatum
        '
        Me.BallTT.SetBalloonText(Me.dtpBisDatum, Nothing)
        Me.dtpBisDatum.CustomFormat = "dd.MM.yyyy"
        Me.dtpBisDatum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBisDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBisDatum.Location = New System.Drawing.Point(133, 138)
        Me.dtpBisDatum.Name = "dtpBisDatum"
        Me.dtpBisDatum.Size = New System.Drawing.Size(96, 20)
        Me.dtpBisDatum.TabIndex = 85
        Me.dtpBisDatum.Value = New Date(2022, 7, 28, 15, 0, 0, 0)
        '
        'lblÜbrigeKostenZeitraumBis
        '
        Me.lblÜbrigeKostenZeitraumBis.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblÜbrigeKostenZeitraumBis, Nothing)
        Me.lblÜbrigeKostenZeitraumBis.Location = New System.Drawing.Point(107, 141)
        Me.lblÜbrigeKostenZeitraumBis.Name = "lblÜbrigeKostenZeitraumBis"
        Me.lblÜbrigeKostenZeitraumBis.Size = New System.Drawing.Size(20, 13)
        Me.lblÜbrigeKostenZeitraumBis.TabIndex = 84
        Me.lblÜbrigeKostenZeitraumBis.Text = "bis"
        '
        'dtpStartDatum
        '
        Me.BallTT.SetBalloonText(Me.dtpStartDatum, Nothing)
        Me.dtpStartDatum.CustomFormat = "dd.MM.yyyy"
        Me.dtpStartDatum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDatum.Location = New System.Drawing.Point(133, 117)
        Me.dtpStartDatum.Name = "dtpStartDatum"
        Me.dtpStartDatum.Size = New System.Drawing.Size(96, 20)
        Me.dtpStartDatum.TabIndex = 83
        Me.dtpStartDatum.Value = New Date(2022, 7, 28, 15, 0, 0, 0)
        '
        'lblZeitraum
        '
        Me.lblZeitraum.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblZeitraum, Nothing)
        Me.lblZeitraum.Location = New System.Drawing.Point(79, 120)
        Me.lblZeitraum.Name = "lblZeitraum"
        Me.lblZeitraum.Size = New System.Drawing.Size(48, 13)
        Me.lblZeitraum.TabIndex = 82
        Me.lblZeitraum.Text = "Zeitraum"
        '
        'cmdAddKosten
        '
        Me.cmdAddKosten.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddKosten, "Neuer Eintrag übrige Kosten erfassen")
        Me.cmdAddKosten.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddKosten.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdAddKosten.Image = CType(resources.GetObject("cmdAddKosten.Image"), System.Drawing.Image)
        Me.cmdAddKosten.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddKosten.Location = New System.Drawing.Point(2, 117)
        Me.cmdAddKosten.Name = "cmdAddKosten"
        Me.cmdAddKosten.Size = New System.Drawing.Size(33, 29)
        Me.cmdAddKosten.TabIndex = 81
        Me.cmdAddKosten.UseVisualStyleBackColor = True
        '
        'lvÜbrigeKosten
        '
        Me.lvÜbrigeKosten.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvÜbrigeKosten, Nothing)
        Me.lvÜbrigeKosten.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cKostenID, Me.cKstNr, Me.cKstDatum, Me.cKstArt, Me.cKstKosten, Me.cKstMwSt, Me.cKstTotal, Me.cKstIntervall, Me.cKstBisIntervall, Me.cKstBemerkungen})
        Me.lvÜbrigeKosten.FullRowSelect = True
        Me.lvÜbrigeKosten.GridLines = True
        Me.lvÜbrigeKosten.HideSelection = False
        Me.lvÜbrigeKosten.HotTracking = True
        Me.lvÜbrigeKosten.HoverSelection = True
        Me.lvÜbrigeKosten.Location = New System.Drawing.Point(3, 3)
        Me.lvÜbrigeKosten.MultiSelect = False
        Me.lvÜbrigeKosten.Name = "lvÜbrigeKosten"
        Me.lvÜbrigeKosten.Size = New System.Drawing.Size(920, 111)
        Me.lvÜbrigeKosten.TabIndex = 65
        Me.lvÜbrigeKosten.UseCompatibleStateImageBehavior = False
        Me.lvÜbrigeKosten.View = System.Windows.Forms.View.Details
        '
        'cKostenID
        '
        Me.cKostenID.Text = "ID"
        Me.cKostenID.Width = 0
        '
        'cKstNr
        '
        Me.cKstNr.Text = "Nr"
        Me.cKstNr.Width = 40
        '
        'cKstDatum
        '
        Me.cKstDatum.Text = "Datum"
        Me.cKstDatum.Width = 70
        '
        'cKstArt
        '
        Me.cKstArt.Text = "Kostenart"
        Me.cKstArt.Width = 90
        '
        'cKstKosten
        '
        Me.cKstKosten.Text = "Kosten"
        '
        'cKstMwSt
        '
        Me.cKstMwSt.Text = "MwSt"
        '
        'cKstTotal
        '
        Me.cKstTotal.Text = "Total"
        Me.cKstTotal.Width = 70
        '
        'cKstIntervall
        '
        Me.cKstIntervall.Text = "Intervall"
        Me.cKstIntervall.Width = 120
        '
        'cKstBisIntervall
        '
        Me.cKstBisIntervall.Text = "Intervall Bis"
        Me.cKstBisIntervall.Width = 80
        '
        'cKstBemerkungen
        '
        Me.cKstBemerkungen.Text = "Bemerkungen"
        Me.cKstBemerkungen.Width = 300
        '
        'mnuStripBottom
        '
        Me.BallTT.SetBalloonText(Me.mnuStripBottom, Nothing)
        Me.mnuStripBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuStripBottom.Location = New System.Drawing.Point(0, 702)
        Me.mnuStripBottom.Name = "mnuStripBottom"
        Me.mnuStripBottom.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuStripBottom.Size = New System.Drawing.Size(1867, 24)
        Me.mnuStripBottom.TabIndex = 16
        '
        'pnlDokumente
        '
        Me.BallTT.SetBalloonText(Me.pnlDokumente, Nothing)
        Me.pnlDokumente.Controls.Add(Me.cmdHelp)
        Me.pnlDokumente.Controls.Add(Me.cmdDokumentOrdnerÖffnen)
        Me.pnlDokumente.Controls.Add(Me.cmdDokumentOpen)
        Me.pnlDokumente.Controls.Add(Me.cmdDeleteDokument)
        Me.pnlDokumente.Controls.Add(Me.cmdAddDokument)
        Me.pnlDokumente.Controls.Add(Me.lvDokumente)
        Me.pnlDokumente.Location = New System.Drawing.Point(144, 178)
        Me.pnlDokumente.Name = "pnlDokumente"
        Me.pnlDokumente.Size = New System.Drawing.Size(184, 58)
        Me.pnlDokumente.TabIndex = 88
        '
        'cmdHelp
        '
        Me.cmdHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdHelp, Nothing)
        Me.cmdHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdHelp.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHelp.Location = New System.Drawing.Point(143, 177)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(33, 31)
        Me.cmdHelp.TabIndex = 93
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdDokumentOrdnerÖffnen
        '
        Me.cmdDokumentOrdnerÖffnen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDokumentOrdnerÖffnen, "Ordner öffnen")
        Me.cmdDokumentOrdnerÖffnen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDokumentOrdnerÖffnen.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDokumentOrdnerÖffnen.Image = CType(resources.GetObject("cmdDokumentOrdnerÖffnen.Image"), System.Drawing.Image)
        Me.cmdDokumentOrdnerÖffnen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDokumentOrdnerÖffnen.Location = New System.Drawing.Point(104, 177)
        Me.cmdDokumentOrdnerÖffnen.Name = "cmdDokumentOrdnerÖffnen"
        Me.cmdDokumentOrdnerÖffnen.Size = New System.Drawing.Size(33, 31)
        Me.cmdDokumentOrdnerÖffnen.TabIndex = 90
        Me.cmdDokumentOrdnerÖffnen.UseVisualStyleBackColor = True
        '
        'cmdDokumentOpen
        '
        Me.cmdDokumentOpen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDokumentOpen, "Dokument öffnen")
        Me.cmdDokumentOpen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDokumentOpen.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDokumentOpen.Image = CType(resources.GetObject("cmdDokumentOpen.Image"), System.Drawing.Image)
        Me.cmdDokumentOpen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDokumentOpen.Location = New System.Drawing.Point(72, 177)
        Me.cmdDokumentOpen.Name = "cmdDokumentOpen"
        Me.cmdDokumentOpen.Size = New System.Drawing.Size(33, 31)
        Me.cmdDokumentOpen.TabIndex = 89
        Me.cmdDokumentOpen.UseVisualStyleBackColor = True
        '
        'cmdDeleteDokument
        '
        Me.cmdDeleteDokument.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteDokument, "Dokument entfernen")
        Me.cmdDeleteDokument.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteDokument.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDeleteDokument.Image = CType(resources.GetObject("cmdDeleteDokument.Image"), System.Drawing.Image)
        Me.cmdDeleteDokument.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteDokument.Location = New System.Drawing.Point(35, 177)
        Me.cmdDeleteDokument.Name = "cmdDeleteDokument"
        Me.cmdDeleteDokument.Size = New System.Drawing.Size(33, 31)
        Me.cmdDeleteDokument.TabIndex = 88
        Me.cmdDeleteDokument.UseVisualStyleBackColor = True
        '
        'cmdAddDokument
        '
        Me.cmdAddDokument.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddDokument, "Dokument hinzufügen")
        Me.cmdAddDokument.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddDokument.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdAddDokument.Image = CType(resources.GetObject("cmdAddDokument.Image"), System.Drawing.Image)
        Me.cmdAddDokument.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddDokument.Location = New System.Drawing.Point(3, 177)
        Me.cmdAddDokument.Name = "cmdAddDokument"
        Me.cmdAddDokument.Size = New System.Drawing.Size(33, 31)
        Me.cmdAddDokument.TabIndex = 87
        Me.cmdAddDokument.UseVisualStyleBackColor = True
        '
        'lvDokumente
        '
        Me.lvDokumente.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.BallTT.SetBalloonText(Me.lvDokumente, Nothing)
        Me.lvDokumente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvDokumente.HideSelection = False
        Me.lvDokumente.Location = New System.Drawing.Point(3, 3)
        Me.lvDokumente.MultiSelect = False
        Me.lvDokumente.Name = "lvDokumente"
        Me.lvDokumente.OwnerDraw = True
        Me.lvDokumente.ShowItemToolTips = True
        Me.lvDokumente.Size = New System.Drawing.Size(962, 171)
        Me.lvDokumente.TabIndex = 0
        Me.lvDokumente.UseCompatibleStateImageBehavior = False
        Me.lvDokumente.View = System.Windows.Forms.View.List
        '
        'pnlSchlüssel
        '
        Me.BallTT.SetBalloonText(Me.pnlSchlüssel, Nothing)
        Me.pnlSchlüssel.Controls.Add(Me.cmdSchlüsselDelete)
        Me.pnlSchlüssel.Controls.Add(Me.cmdSchlüsselAdd)
        Me.pnlSchlüssel.Controls.Add(Me.lvSchlüssel)
        Me.pnlSchlüssel.Location = New System.Drawing.Point(515, 175)
        Me.pnlSchlüssel.Name = "pnlSchlüssel"
        Me.pnlSchlüssel.Size = New System.Drawing.Size(137, 171)
        Me.pnlSchlüssel.TabIndex = 89
        '
        'cmdSchlüsselDelete
        '
        Me.cmdSchlüsselDelete.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSchlüsselDelete, "Schlüssel entfernen")
        Me.cmdSchlüsselDelete.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchlüsselDelete.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdSchlüsselDelete.Image = CType(resources.GetObject("cmdSchlüsselDelete.Image"), System.Drawing.Image)
        Me.cmdSchlüsselDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSchlüsselDelete.Location = New System.Drawing.Point(35, 175)
        Me.cmdSchlüsselDelete.Name = "cmdSchlüsselDelete"
        Me.cmdSchlüsselDelete.Size = New System.Drawing.Size(33, 31)
        Me.cmdSchlüsselDelete.TabIndex = 90
        Me.cmdSchlüsselDelete.UseVisualStyleBackColor = True
        '
        'cmdSchlüsselAdd
        '
        Me.cmdSchlüsselAdd.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSchlüsselAdd, "Schlüssel hinzufügen")
        Me.cmdSchlüsselAdd.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchlüsselAdd.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdSchlüsselAdd.Image = CType(resources.GetObject("cmdSchlüsselAdd.Image"), System.Drawing.Image)
        Me.cmdSchlüsselAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSchlüsselAdd.Location = New System.Drawing.Point(3, 175)
        Me.cmdSchlüsselAdd.Name = "cmdSchlüsselAdd"
        Me.cmdSchlüsselAdd.Size = New System.Drawing.Size(33, 31)
        Me.cmdSchlüsselAdd.TabIndex = 89
        Me.cmdSchlüsselAdd.UseVisualStyleBackColor = True
        '
        'lvSchlüssel
        '
        Me.lvSchlüssel.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvSchlüssel, Nothing)
        Me.lvSchlüssel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cSchlüsselID, Me.cSchlüsselLaufnummer, Me.cSchlüsselFahrer, Me.cSchlüsselAnzahl, Me.cSchlüsselNr, Me.cSchlüsselAusgabeDatum, Me.cSchlüsselRückgabeDatum, Me.cSchlüsselVerloren, Me.cSchlüsselVerlorenAm, Me.cSchlüsselNeu, Me.cSchlüsselNeuErhaltenAm, Me.cSchlüsselBemerkungen})
        Me.lvSchlüssel.FullRowSelect = True
        Me.lvSchlüssel.GridLines = True
        Me.lvSchlüssel.HideSelection = False
        Me.lvSchlüssel.HotTracking = True
        Me.lvSchlüssel.HoverSelection = True
        Me.lvSchlüssel.Location = New System.Drawing.Point(46, 13)
        Me.lvSchlüssel.MultiSelect = False
        Me.lvSchlüssel.Name = "lvSchlüssel"
        Me.lvSchlüssel.Size = New System.Drawing.Size(980, 161)
        Me.lvSchlüssel.TabIndex = 65
        Me.lvSchlüssel.UseCompatibleStateImageBehavior = False
        Me.lvSchlüssel.View = System.Windows.Forms.View.Details
        '
        'cSchlüsselID
        '
        Me.cSchlüsselID.Text = "ID"
        Me.cSchlüsselID.Width = 0
        '
        'cSchlüsselLaufnummer
        '
        Me.cSchlüsselLaufnummer.Text = "Nr"
        Me.cSchlüsselLaufnummer.Width = 40
        '
        'cSchlüsselFahrer
        '
        Me.cSchlüsselFahrer.Text = "Fahrer-/Inhaber"
        Me.cSchlüsselFahrer.Width = 120
        '
        'cSchlüsselAnzahl
        '
        Me.cSchlüsselAnzahl.Text = "Anz."
        '
        'cSchlüsselNr
        '
        Me.cSchlüsselNr.Text = "Schlüssel-Nr."
        Me.cSchlüsselNr.Width = 80
        '
        'cSchlüsselAusgabeDatum
        '
        Me.cSchlüsselAusgabeDatum.Text = "Abgabedatum"
        Me.cSchlüsselAusgabeDatum.Width = 80
        '
        'cSchlüsselRückgabeDatum
        '
        Me.cSchlüsselRückgabeDatum.Text = "Rückgabedatum"
        Me.cSchlüsselRückgabeDatum.Width = 80
        '
        'cSchlüsselVerloren
        '
        Me.cSchlüsselVerloren.Text = "Schlüssel verloren"
        '
        'cSchlüsselVerlorenAm
        '
        Me.cSchlüsselVerlorenAm.Text = "Schlüssel verloren am"
        Me.cSchlüsselVerlorenAm.Width = 100
        '
        'cSchlüsselNeu
        '
        Me.cSchlüsselNeu.Text = "Neuer Schlüssel"
        '
        'cSchlüsselNeuErhaltenAm
        '
        Me.cSchlüsselNeuErhaltenAm.Text = "Neuer Schl. erhalten am"
        Me.cSchlüsselNeuErhaltenAm.Width = 100
        '
        'cSchlüsselBemerkungen
        '
        Me.cSchlüsselBemerkungen.Text = "Bemerkungen"
        Me.cSchlüsselBemerkungen.Width = 280
        '
        'pnlReifen
        '
        Me.BallTT.SetBalloonText(Me.pnlReifen, Nothing)
        Me.pnlReifen.Controls.Add(Me.cmdDeleteReifen)
        Me.pnlReifen.Controls.Add(Me.cmdAddReifen)
        Me.pnlReifen.Controls.Add(Me.lvReifen)
        Me.pnlReifen.Location = New System.Drawing.Point(903, 174)
        Me.pnlReifen.Name = "pnlReifen"
        Me.pnlReifen.Size = New System.Drawing.Size(90, 166)
        Me.pnlReifen.TabIndex = 90
        '
        'cmdDeleteReifen
        '
        Me.cmdDeleteReifen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteReifen, "Reifen-Eintrag löschen")
        Me.cmdDeleteReifen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteReifen.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdDeleteReifen.Image = CType(resources.GetObject("cmdDeleteReifen.Image"), System.Drawing.Image)
        Me.cmdDeleteReifen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteReifen.Location = New System.Drawing.Point(35, 123)
        Me.cmdDeleteReifen.Name = "cmdDeleteReifen"
        Me.cmdDeleteReifen.Size = New System.Drawing.Size(33, 28)
        Me.cmdDeleteReifen.TabIndex = 90
        Me.cmdDeleteReifen.UseVisualStyleBackColor = True
        '
        'cmdAddReifen
        '
        Me.cmdAddReifen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddReifen, Nothing)
        Me.cmdAddReifen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddReifen.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdAddReifen.Image = CType(resources.GetObject("cmdAddReifen.Image"), System.Drawing.Image)
        Me.cmdAddReifen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddReifen.Location = New System.Drawing.Point(3, 122)
        Me.cmdAddReifen.Name = "cmdAddReifen"
        Me.cmdAddReifen.Size = New System.Drawing.Size(33, 28)
        Me.cmdAddReifen.TabIndex = 88
        Me.cmdAddReifen.UseVisualStyleBackColor = True
        '
        'lvReifen
        '
        Me.lvReifen.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvReifen, Nothing)
        Me.lvReifen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cReifenID, Me.cReifenNr, Me.cReifenEinbauDatum, Me.cReifenAusbauDatum, Me.cReifenHersteller, Me.cReifenBezeichnung, Me.cReifenLieferant, Me.cReifenTyp, Me.cReifenBreite, Me.cReifenHöhe, Me.cReifenZoll, Me.cReifenAlterZustand, Me.cReifenLagerort, Me.cReifenLaufleistung, Me.cReifenKmStandEinbau, Me.cReifenKmStandAusbau, Me.cReifenDimVorneLinks, Me.cReifenDimVorneRechts, Me.cReifenDimHintenLinks, Me.cReifenDimHintenRechts, Me.cReifenBemerkungen})
        Me.lvReifen.FullRowSelect = True
        Me.lvReifen.GridLines = True
        Me.lvReifen.HideSelection = False
        Me.lvReifen.HotTracking = True
        Me.lvReifen.HoverSelection = True
        Me.lvReifen.Location = New System.Drawing.Point(0, 6)
        Me.lvReifen.MultiSelect = False
        Me.lvReifen.Name = "lvReifen"
        Me.lvReifen.Size = New System.Drawing.Size(980, 113)
        Me.lvReifen.TabIndex = 66
        Me.lvReifen.UseCompatibleStateImageBehavior = False
        Me.lvReifen.View = System.Windows.Forms.View.Details
        '
        'cReifenID
        '
        Me.cReifenID.Text = "ID"
        Me.cReifenID.Width = 0
        '
        'cReifenNr
        '
        Me.cReifenNr.Text = "Nr"
        Me.cReifenNr.Width = 40
        '
        'cReifenEinbauDatum
        '
        Me.cReifenEinbauDatum.Text = "Einbau-Datum"
        Me.cReifenEinbauDatum.Width = 100
        '
        'cReifenAusbauDatum
        '
        Me.cReifenAusbauDatum.Text = "Ausbau-Datum"
        Me.cReifenAusbauDatum.Width = 100
        '
        'cReifenHersteller
        '
        Me.cReifenHersteller.Text = "Hersteller"
        Me.cReifenHersteller.Width = 120
        '
        'cReifenBezeichnung
        '
        Me.cReifenBezeichnung.Text = "Bezeichnung"
        Me.cReifenBezeichnung.Width = 150
        '
        'cReifenLieferant
        '
        Me.cReifenLieferant.Text = "Lieferant / Garage"
        Me.cReifenLieferant.Width = 200
        '
        'cReifenTyp
        '
        Me.cReifenTyp.Text = "Reifen-Typ"
        Me.cReifenTyp.Width = 120
        '
        'cReifenBreite
        '
        Me.cReifenBreite.Text = "Breite"
        '
        'cReifenHöhe
        '
        Me.cReifenHöhe.Text = "Höhe"
        '
        'cReifenZoll
        '
        Me.cReifenZoll.Text = "Zoll"
        '
        'cReifenAlterZustand
        '
        Me.cReifenAlterZustand.Text = "Alter / Zustand"
        Me.cReifenAlterZustand.Width = 150
        '
        'cReifenLagerort
        '
        Me.cReifenLagerort.Text = "Lagerort"
        Me.cReifenLagerort.Width = 150
        '
        'cReifenLaufleistung
        '
        Me.cReifenLaufleistung.Text = "Laufleistung"
        Me.cReifenLaufleistung.Width = 80
        '
        'cReifenKmStandEinbau
        '
        Me.cReifenKmStandEinbau.Text = "Km-Stand Einbau"
        '
        'cReifenKmStandAusbau
        '
        Me.cReifenKmStandAusbau.Text = "Km-Stand Ausbau"
        '
        'cReifenDimVorneLinks
        '
        Me.cReifenDimVorneLinks.Text = "Vorne Links"
        '
        'cReifenDimVorneRechts
        '
        Me.cReifenDimVorneRechts.Text = "Vorne rechts"
        '
        'cReifenDimHintenLinks
        '
        Me.cReifenDimHintenLinks.Text = "Hinten links"
        '
        'cReifenDimHintenRechts
        '
        Me.cReifenDimHintenRechts.Text = "Hinten rechts"
        '
        'cReifenBemerkungen
        '
        Me.cReifenBemerkungen.Text = "Bemerkungen"
        Me.cReifenBemerkungen.Width = 280
        '
        'pnlReparaturen
        '
        Me.BallTT.SetBalloonText(Me.pnlReparaturen, Nothing)
        Me.pnlReparaturen.Controls.Add(Me.panelKosten)
        Me.pnlReparaturen.Controls.Add(Me.cmdReparaturenDruckansicht)
        Me.pnlReparaturen.Controls.Add(Me.cmdRepDelete)
        Me.pnlReparaturen.Controls.Add(Me.cmdRepAddNew)
        Me.pnlReparaturen.Controls.Add(Me.lvReparaturen)
        Me.pnlReparaturen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlReparaturen.Location = New System.Drawing.Point(339, 175)
        Me.pnlReparaturen.Name = "pnlReparaturen"
        Me.pnlReparaturen.Size = New System.Drawing.Size(142, 166)
        Me.pnlReparaturen.TabIndex = 91
        '
        'panelKosten
        '
        Me.BallTT.SetBalloonText(Me.panelKosten, Nothing)
        Me.panelKosten.Controls.Add(Me.Label4)
        Me.panelKosten.Controls.Add(Me.Label5)
        Me.panelKosten.Controls.Add(Me.Label6)
        Me.panelKosten.Controls.Add(Me.txtRepTotal)
        Me.panelKosten.Controls.Add(Me.txtRepMwSt)
        Me.panelKosten.Controls.Add(Me.txtRepKosten)
        Me.panelKosten.Controls.Add(Me.Label12)
        Me.panelKosten.Location = New System.Drawing.Point(266, 125)
        Me.panelKosten.Name = "panelKosten"
        Me.panelKosten.Size = New System.Drawing.Size(243, 50)
        Me.panelKosten.TabIndex = 96
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.BallTT.SetBalloonText(Me.Label4, Nothing)
        Me.Label4.Location = New System.Drawing.Point(172, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 14)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Total"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.BallTT.SetBalloonText(Me.Label5, Nothing)
        Me.Label5.Location = New System.Drawing.Point(113, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 14)
        Me.Label5.TabIndex = 96
        Me.Label5.Text = "MwSt"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.BallTT.SetBalloonText(Me.Label6, Nothing)
        Me.Label6.Location = New System.Drawing.Point(53, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 14)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "Kosten"
        '
        'txtRepTotal
        '
        Me.BallTT.SetBalloonText(Me.txtRepTotal, Nothing)
        Me.txtRepTotal.Location = New System.Drawing.Point(175, 24)
        Me.txtRepTotal.Name = "txtRepTotal"
        Me.txtRepTotal.Size = New System.Drawing.Size(63, 15)
        Me.txtRepTotal.TabIndex = 93
        '
        'txtRepMwSt
        '
        Me.BallTT.SetBalloonText(Me.txtRepMwSt, Nothing)
        Me.txtRepMwSt.Location = New System.Drawing.Point(114, 24)
        Me.txtRepMwSt.Name = "txtRepMwSt"
        Me.txtRepMwSt.Size = New System.Drawing.Size(54, 15)
        Me.txtRepMwSt.TabIndex = 92
        '
        'txtRepKosten
        '
        Me.BallTT.SetBalloonText(Me.txtRepKosten, Nothing)
        Me.txtRepKosten.Location = New System.Drawing.Point(53, 24)
        Me.txtRepKosten.Name = "txtRepKosten"
        Me.txtRepKosten.Size = New System.Drawing.Size(57, 15)
        Me.txtRepKosten.TabIndex = 91
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.BallTT.SetBalloonText(Me.Label12, Nothing)
        Me.Label12.Location = New System.Drawing.Point(3, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 14)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "Total:"
        '
        'cmdReparaturenDruckansicht
        '
        Me.cmdReparaturenDruckansicht.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdReparaturenDruckansicht, "Reparaturen Druckansicht")
        Me.cmdReparaturenDruckansicht.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdReparaturenDruckansicht.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdReparaturenDruckansicht.Image = CType(resources.GetObject("cmdReparaturenDruckansicht.Image"), System.Drawing.Image)
        Me.cmdReparaturenDruckansicht.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdReparaturenDruckansicht.Location = New System.Drawing.Point(80, 124)
        Me.cmdReparaturenDruckansicht.Name = "cmdReparaturenDruckansicht"
        Me.cmdReparaturenDruckansicht.Size = New System.Drawing.Size(33, 29)
        Me.cmdReparaturenDruckansicht.TabIndex = 95
        Me.cmdReparaturenDruckansicht.UseVisualStyleBackColor = True
        '
        'cmdRepDelete
        '
        Me.cmdRepDelete.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRepDelete, "Reifen-Eintrag entfernen")
        Me.cmdRepDelete.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdRepDelete.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdRepDelete.Image = CType(resources.GetObject("cmdRepDelete.Image"), System.Drawing.Image)
        Me.cmdRepDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRepDelete.Location = New System.Drawing.Point(41, 126)
        Me.cmdRepDelete.Name = "cmdRepDelete"
        Me.cmdRepDelete.Size = New System.Drawing.Size(33, 28)
        Me.cmdRepDelete.TabIndex = 92
        Me.cmdRepDelete.UseVisualStyleBackColor = True
        '
        'cmdRepAddNew
        '
        Me.cmdRepAddNew.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRepAddNew, Nothing)
        Me.cmdRepAddNew.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdRepAddNew.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdRepAddNew.Image = CType(resources.GetObject("cmdRepAddNew.Image"), System.Drawing.Image)
        Me.cmdRepAddNew.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRepAddNew.Location = New System.Drawing.Point(9, 125)
        Me.cmdRepAddNew.Name = "cmdRepAddNew"
        Me.cmdRepAddNew.Size = New System.Drawing.Size(33, 28)
        Me.cmdRepAddNew.TabIndex = 91
        Me.cmdRepAddNew.UseVisualStyleBackColor = True
        '
        'lvReparaturen
        '
        Me.lvReparaturen.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvReparaturen, Nothing)
        Me.lvReparaturen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CRepID, Me.cRepNr, Me.cRepDatum, Me.cRepBeleg, Me.cRepKmStand, Me.cRepKosten, Me.cRepMwSt, Me.cRepTotal, Me.cRepGarage, Me.cRepBezeichnung})
        Me.lvReparaturen.FullRowSelect = True
        Me.lvReparaturen.GridLines = True
        Me.lvReparaturen.HideSelection = False
        Me.lvReparaturen.HotTracking = True
        Me.lvReparaturen.HoverSelection = True
        Me.lvReparaturen.Location = New System.Drawing.Point(9, 9)
        Me.lvReparaturen.MultiSelect = False
        Me.lvReparaturen.Name = "lvReparaturen"
        Me.lvReparaturen.Size = New System.Drawing.Size(823, 111)
        Me.lvReparaturen.TabIndex = 66
        Me.lvReparaturen.UseCompatibleStateImageBehavior = False
        Me.lvReparaturen.View = System.Windows.Forms.View.Details
        '
        'CRepID
        '
        Me.CRepID.Text = "ID"
        Me.CRepID.Width = 0
        '
        'cRepNr
        '
        Me.cRepNr.Text = "Nr"
        Me.cRepNr.Width = 40
        '
        'cRepDatum
        '
        Me.cRepDatum.Text = "Datum"
        Me.cRepDatum.Width = 70
        '
        'cRepBeleg
        '
        Me.cRepBeleg.Text = "Beleg"
        Me.cRepBeleg.Width = 120
        '
        'cRepKmStand
        '
        Me.cRepKmStand.Text = "Km-Stand"
        Me.cRepKmStand.Width = 80
        '
        'cRepKosten
        '
        Me.cRepKosten.Text = "Kosten"
        '
        'cRepMwSt
        '
        Me.cRepMwSt.Text = "MwSt"
        '
        'cRepTotal
        '
        Me.cRepTotal.Text = "Total"
        Me.cRepTotal.Width = 70
        '
        'cRepGarage
        '
        Me.cRepGarage.Text = "Bei Garage"
        Me.cRepGarage.Width = 150
        '
        'cRepBezeichnung
        '
        Me.cRepBezeichnung.Text = "Bezeichnung"
        Me.cRepBezeichnung.Width = 250
        '
        'pnlSchäden
        '
        Me.BallTT.SetBalloonText(Me.pnlSchäden, Nothing)
        Me.pnlSchäden.Controls.Add(Me.cmdSchädenDruckansicht)
        Me.pnlSchäden.Controls.Add(Me.ppnlSchadendetails)
        Me.pnlSchäden.Controls.Add(Me.cmdSchadenDelete)
        Me.pnlSchäden.Controls.Add(Me.cmdSchadenAdd)
        Me.pnlSchäden.Controls.Add(Me.lvSchäden)
        Me.pnlSchäden.Controls.Add(Me.picMainSkizzen)
        Me.pnlSchäden.Location = New System.Drawing.Point(672, 172)
        Me.pnlSchäden.Name = "pnlSchäden"
        Me.pnlSchäden.Size = New System.Drawing.Size(109, 167)
        Me.pnlSchäden.TabIndex = 92
        '
        'cmdSchädenDruckansicht
        '
        Me.cmdSchädenDruckansicht.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSchädenDruckansicht, "Schäden Druckansicht")
        Me.cmdSchädenDruckansicht.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchädenDruckansicht.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdSchädenDruckansicht.Image = CType(resources.GetObject("cmdSchädenDruckansicht.Image"), System.Drawing.Image)
        Me.cmdSchädenDruckansicht.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSchädenDruckansicht.Location = New System.Drawing.Point(68, 127)
        Me.cmdSchädenDruckansicht.Name = "cmdSchädenDruckansicht"
        Me.cmdSchädenDruckansicht.Size = New System.Drawing.Size(33, 29)
        Me.cmdSchädenDruckansicht.TabIndex = 96
        Me.cmdSchädenDruckansicht.UseVisualStyleBackColor = True
        '
        'ppnlSchadendetails
        '
        Me.BallTT.SetBalloonText(Me.ppnlSchadendetails, Nothing)
        Me.ppnlSchadendetails.BorderColor = System.Drawing.Color.SkyBlue
        Me.ppnlSchadendetails.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Solid
        Me.ppnlSchadendetails.CaptionBeginColor = System.Drawing.Color.Azure
        Me.ppnlSchadendetails.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ppnlSchadendetails.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ppnlSchadendetails.CaptionHeight = 22
        Me.ppnlSchadendetails.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.ppnlSchadendetails.CaptionText = "Schaden"
        Me.ppnlSchadendetails.CaptionVisible = True
        Me.ppnlSchadendetails.Controls.Add(Me.txtSchadenBemerkungen)
        Me.ppnlSchadendetails.Controls.Add(Me.txtSchadenBetrag)
        Me.ppnlSchadendetails.Controls.Add(Me.txtSchadenKmStand)
        Me.ppnlSchadendetails.Controls.Add(Me.txtSchadenNr)
        Me.ppnlSchadendetails.Controls.Add(Me.lblSchadenBemerkungen)
        Me.ppnlSchadendetails.Controls.Add(Me.lblSchadenBetrag)
        Me.ppnlSchadendetails.Controls.Add(Me.lblSchadenKmStand)
        Me.ppnlSchadendetails.Controls.Add(Me.lblSchadenNr)
        Me.ppnlSchadendetails.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ppnlSchadendetails.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ppnlSchadendetails.GradientEnd = System.Drawing.SystemColors.Menu
        Me.ppnlSchadendetails.GradientStart = System.Drawing.SystemColors.Window
        Me.ppnlSchadendetails.Location = New System.Drawing.Point(665, 152)
        Me.ppnlSchadendetails.Name = "ppnlSchadendetails"
        Me.ppnlSchadendetails.PanelIcon = Nothing
        Me.ppnlSchadendetails.PanelIconVisible = False
        Me.ppnlSchadendetails.Size = New System.Drawing.Size(334, 154)
        Me.ppnlSchadendetails.TabIndex = 95
        Me.ppnlSchadendetails.TextAntialias = True
        '
        'txtSchadenBemerkungen
        '
        Me.txtSchadenBemerkungen.BackColor = System.Drawing.SystemColors.Window
        '
    End Sub

End Class

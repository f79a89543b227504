Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim CalendarHighlightRange1 As System.Windows.Forms.Calendar.CalendarHighlightRange = New System.Windows.Forms.Calendar.CalendarHighlightRange()
        Dim CalendarHighlightRange2 As System.Windows.Forms.Calendar.CalendarHighlightRange = New System.Windows.Forms.Calendar.CalendarHighlightRange()
        Dim CalendarHighlightRange3 As System.Windows.Forms.Calendar.CalendarHighlightRange = New System.Windows.Forms.Calendar.CalendarHighlightRange()
        Dim CalendarHighlightRange4 As System.Windows.Forms.Calendar.CalendarHighlightRange = New System.Windows.Forms.Calendar.CalendarHighlightRange()
        Dim CalendarHighlightRange5 As System.Windows.Forms.Calendar.CalendarHighlightRange = New System.Windows.Forms.Calendar.CalendarHighlightRange()
        BallTT.SetBalloonText(txtSchadenBemerkungen, Nothing)
        txtSchadenBemerkungen.Enabled = False
        txtSchadenBemerkungen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSchadenBemerkungen.Location = New System.Drawing.Point(86, 53)
        txtSchadenBemerkungen.Multiline = True
        txtSchadenBemerkungen.Name = "txtSchadenBemerkungen"
        txtSchadenBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Both
        txtSchadenBemerkungen.Size = New System.Drawing.Size(229, 74)
        txtSchadenBemerkungen.TabIndex = 7
        txtSchadenBetrag.BackColor = System.Drawing.SystemColors.Window
        BallTT.SetBalloonText(txtSchadenBetrag, Nothing)
        txtSchadenBetrag.Enabled = False
        txtSchadenBetrag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSchadenBetrag.Location = New System.Drawing.Point(86, 30)
        txtSchadenBetrag.Name = "txtSchadenBetrag"
        txtSchadenBetrag.Size = New System.Drawing.Size(95, 20)
        txtSchadenBetrag.TabIndex = 6
        BallTT.SetBalloonText(txtSchadenKmStand, Nothing)
        txtSchadenKmStand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSchadenKmStand.Location = New System.Drawing.Point(249, 8)
        txtSchadenKmStand.Name = "txtSchadenKmStand"
        txtSchadenKmStand.Size = New System.Drawing.Size(66, 20)
        txtSchadenKmStand.TabIndex = 5
        txtSchadenNr.BackColor = System.Drawing.SystemColors.Window
        BallTT.SetBalloonText(txtSchadenNr, Nothing)
        txtSchadenNr.Enabled = False
        txtSchadenNr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSchadenNr.Location = New System.Drawing.Point(86, 7)
        txtSchadenNr.Name = "txtSchadenNr"
        txtSchadenNr.Size = New System.Drawing.Size(95, 20)
        txtSchadenNr.TabIndex = 4
        lblSchadenBemerkungen.AutoSize = True
        lblSchadenBemerkungen.BackColor = System.Drawing.Color.Transparent
        BallTT.SetBalloonText(lblSchadenBemerkungen, Nothing)
        lblSchadenBemerkungen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSchadenBemerkungen.Location = New System.Drawing.Point(11, 55)
        lblSchadenBemerkungen.Name = "lblSchadenBemerkungen"
        lblSchadenBemerkungen.Size = New System.Drawing.Size(76, 14)
        lblSchadenBemerkungen.TabIndex = 3
        lblSchadenBemerkungen.Text = "Bemerkungen:"
        lblSchadenBetrag.AutoSize = True
        lblSchadenBetrag.BackColor = System.Drawing.Color.Transparent
        BallTT.SetBalloonText(lblSchadenBetrag, Nothing)
        lblSchadenBetrag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSchadenBetrag.Location = New System.Drawing.Point(11, 33)
        lblSchadenBetrag.Name = "lblSchadenBetrag"
        lblSchadenBetrag.Size = New System.Drawing.Size(42, 14)
        lblSchadenBetrag.TabIndex = 2
        lblSchadenBetrag.Text = "Betrag:"
        lblSchadenKmStand.AutoSize = True
        lblSchadenKmStand.BackColor = System.Drawing.Color.Transparent
        BallTT.SetBalloonText(lblSchadenKmStand, Nothing)
        lblSchadenKmStand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSchadenKmStand.Location = New System.Drawing.Point(188, 12)
        lblSchadenKmStand.Name = "lblSchadenKmStand"
        lblSchadenKmStand.Size = New System.Drawing.Size(57, 14)
        lblSchadenKmStand.TabIndex = 1
        lblSchadenKmStand.Text = "Km-Stand:"
        lblSchadenNr.AutoSize = True
        lblSchadenNr.BackColor = System.Drawing.Color.Transparent
        BallTT.SetBalloonText(lblSchadenNr, Nothing)
        lblSchadenNr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSchadenNr.Location = New System.Drawing.Point(11, 12)
        lblSchadenNr.Name = "lblSchadenNr"
        lblSchadenNr.Size = New System.Drawing.Size(70, 14)
        lblSchadenNr.TabIndex = 0
        lblSchadenNr.Text = "Schaden-Nr.:"
        cmdSchadenDelete.AdjustImageLocation = New System.Drawing.Point(0, 0)
        BallTT.SetBalloonText(cmdSchadenDelete, "Schaden-Eintrag löschen")
        cmdSchadenDelete.BtnShape = MyXPButton.emunType.BtnShape.Arrow
        cmdSchadenDelete.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        cmdSchadenDelete.Image = CType(resources.GetObject("cmdSchadenDelete.Image"), System.Drawing.Image)
        cmdSchadenDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        cmdSchadenDelete.Location = New System.Drawing.Point(35, 127)
        cmdSchadenDelete.Name = "cmdSchadenDelete"
        cmdSchadenDelete.Size = New System.Drawing.Size(33, 28)
        cmdSchadenDelete.TabIndex = 94
        cmdSchadenDelete.UseVisualStyleBackColor = True
        cmdSchadenAdd.AdjustImageLocation = New System.Drawing.Point(0, 0)
        BallTT.SetBalloonText(cmdSchadenAdd, Nothing)
        cmdSchadenAdd.BtnShape = MyXPButton.emunType.BtnShape.Arrow
        cmdSchadenAdd.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        cmdSchadenAdd.Image = CType(resources.GetObject("cmdSchadenAdd.Image"), System.Drawing.Image)
        cmdSchadenAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        cmdSchadenAdd.Location = New System.Drawing.Point(3, 126)
        cmdSchadenAdd.Name = "cmdSchadenAdd"
        cmdSchadenAdd.Size = New System.Drawing.Size(33, 28)
        cmdSchadenAdd.TabIndex = 93
        cmdSchadenAdd.UseVisualStyleBackColor = True
        lvSchäden.Activation = System.Windows.Forms.ItemActivation.OneClick
        BallTT.SetBalloonText(lvSchäden, Nothing)
        lvSchäden.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cSchadenID, Me.cSchadenNr, Me.cSchadenDatum, Me.cSchadenZeit, Me.cSchadenOrt, Me.cSchadenFahrer, Me.cSchadenKmStand, Me.cSchadenNummer, Me.cSchadenBetrag, Me.cSchadenBehoben, Me.cSchadenBehobenAm, Me.cSchadenBemerkungen})
        lvSchäden.FullRowSelect = True
        lvSchäden.GridLines = True
        lvSchäden.HideSelection = False
        lvSchäden.HotTracking = True
        lvSchäden.HoverSelection = True
        lvSchäden.Location = New System.Drawing.Point(3, 16)
        lvSchäden.MultiSelect = False
        lvSchäden.Name = "lvSchäden"
        lvSchäden.Size = New System.Drawing.Size(639, 111)
        lvSchäden.TabIndex = 66
        lvSchäden.UseCompatibleStateImageBehavior = False
        lvSchäden.View = System.Windows.Forms.View.Details
        cSchadenID.Text = "ID"
        cSchadenID.Width = 0
        cSchadenNr.Text = "Nr"
        cSchadenNr.Width = 40
        cSchadenDatum.Text = "Datum"
        cSchadenDatum.Width = 70
        cSchadenZeit.Text = "Zeit"
        cSchadenZeit.Width = 50
        cSchadenOrt.Text = "Ort"
        cSchadenOrt.Width = 120
        cSchadenFahrer.Text = "Fahrer"
        cSchadenFahrer.Width = 120
        cSchadenKmStand.Text = "Km-Stand"
        cSchadenNummer.Text = "Schaden-Nr."
        cSchadenNummer.Width = 90
        cSchadenBetrag.Text = "Betrag"
        cSchadenBetrag.Width = 70
        cSchadenBehoben.Text = "Behoben"
        cSchadenBehoben.Width = 50
        cSchadenBehobenAm.Text = "Behoben am"
        cSchadenBehobenAm.Width = 70
        cSchadenBemerkungen.Text = "Bemerkungen"
        cSchadenBemerkungen.Width = 300
        BallTT.SetBalloonText(picMainSkizzen, Nothing)
        picMainSkizzen.Image = CType(resources.GetObject("picMainSkizzen.Image"), System.Drawing.Image)
        picMainSkizzen.Location = New System.Drawing.Point(665, 3)
        picMainSkizzen.Name = "picMainSkizzen"
        picMainSkizzen.Size = New System.Drawing.Size(334, 207)
        picMainSkizzen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        picMainSkizzen.TabIndex = 0
        picMainSkizzen.TabStop = False
        BallTT.SetBalloonText(pnlKalender, Nothing)
        pnlKalender.Controls.Add(Me.Calendar)
        pnlKalender.Controls.Add(Me.lblEnde)
        pnlKalender.Controls.Add(Me.DTPKalenderEndZeit)
        pnlKalender.Controls.Add(Me.lblStart)
        pnlKalender.Controls.Add(Me.DTPKalenderZeit)
        pnlKalender.Controls.Add(Me.DTPKalenderStartDatum)
        pnlKalender.Controls.Add(Me.cmdMonat)
        pnlKalender.Controls.Add(Me.cmdWoche)
        pnlKalender.Controls.Add(Me.cmdTag)
        pnlKalender.Controls.Add(Me.MonthView)
        pnlKalender.Location = New System.Drawing.Point(348, 350)
        pnlKalender.Name = "pnlKalender"
        pnlKalender.Size = New System.Drawing.Size(274, 117)
        pnlKalender.TabIndex = 93
        Calendar.AutoScroll = True
        BallTT.SetBalloonText(Calendar, Nothing)
        Calendar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        CalendarHighlightRange1.DayOfWeek = System.DayOfWeek.Monday
        CalendarHighlightRange1.EndTime = System.TimeSpan.Parse("17:00:00")
        CalendarHighlightRange1.StartTime = System.TimeSpan.Parse("08:00:00")
        CalendarHighlightRange2.DayOfWeek = System.DayOfWeek.Tuesday
        CalendarHighlightRange2.EndTime = System.TimeSpan.Parse("17:00:00")
        CalendarHighlightRange2.StartTime = System.TimeSpan.Parse("08:00:00")
        CalendarHighlightRange3.DayOfWeek = System.DayOfWeek.Wednesday
        CalendarHighlightRange3.EndTime = System.TimeSpan.Parse("17:00:00")
        CalendarHighlightRange3.StartTime = System.TimeSpan.Parse("08:00:00")
        CalendarHighlightRange4.DayOfWeek = System.DayOfWeek.Thursday
        CalendarHighlightRange4.EndTime = System.TimeSpan.Parse("17:00:00")
        CalendarHighlightRange4.StartTime = System.TimeSpan.Parse("08:00:00")
        CalendarHighlightRange5.DayOfWeek = System.DayOfWeek.Friday
        CalendarHighlightRange5.EndTime = System.TimeSpan.Parse("17:00:00")
        CalendarHighlightRange5.StartTime = System.TimeSpan.Parse("08:00:00")
        Calendar.HighlightRanges = New System.Windows.Forms.Calendar.CalendarHighlightRange() {CalendarHighlightRange1, CalendarHighlightRange2, CalendarHighlightRange3, CalendarHighlightRange4, CalendarHighlightRange5}
        Calendar.Location = New System.Drawing.Point(224, 38)
        Calendar.Name = "Calendar"
        Calendar.Size = New System.Drawing.Size(235, 319)
        Calendar.TabIndex = 104
        Calendar.Text = "Calendar1"
        Calendar.TimeScrollPosition = 0
        lblEnde.AutoSize = True
        BallTT.SetBalloonText(lblEnde, Nothing)
        lblEnde.Location = New System.Drawing.Point(638, 13)
        lblEnde.Name = "lblEnde"
        lblEnde.Size = New System.Drawing.Size(20, 13)
        lblEnde.TabIndex = 103
        lblEnde.Text = "bis"
        DTPKalenderEndZeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        BallTT.SetBalloonText(DTPKalenderEndZeit, Nothing)
        DTPKalenderEndZeit.CustomFormat = "HH:mm"
        DTPKalenderEndZeit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DTPKalenderEndZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DTPKalenderEndZeit.Location = New System.Drawing.Point(666, 9)
        DTPKalenderEndZeit.Name = "DTPKalenderEndZeit"
        DTPKalenderEndZeit.ShowUpDown = True
        DTPKalenderEndZeit.Size = New System.Drawing.Size(57, 21)
        DTPKalenderEndZeit.TabIndex = 102
        lblStart.AutoSize = True
        BallTT.SetBalloonText(lblStart, Nothing)
        lblStart.Location = New System.Drawing.Point(418, 12)
        lblStart.Name = "lblStart"
        lblStart.Size = New System.Drawing.Size(42, 13)
        lblStart.TabIndex = 100
        lblStart.Text = "Termin:"
        DTPKalenderZeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        BallTT.SetBalloonText(DTPKalenderZeit, Nothing)
        DTPKalenderZeit.CustomFormat = "HH:mm"
        DTPKalenderZeit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DTPKalenderZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DTPKalenderZeit.Location = New System.Drawing.Point(569, 8)
        DTPKalenderZeit.Name = "DTPKalenderZeit"
        DTPKalenderZeit.ShowUpDown = True
        DTPKalenderZeit.Size = New System.Drawing.Size(57, 21)
        DTPKalenderZeit.TabIndex = 99
        BallTT.SetBalloonText(DTPKalenderStartDatum, Nothing)
        DTPKalenderStartDatum.CustomFormat = "dd.MM.yyyy"
        DTPKalenderStartDatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DTPKalenderStartDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DTPKalenderStartDatum.Location = New System.Drawing.Point(461, 7)
        DTPKalenderStartDatum.Name = "DTPKalenderStartDatum"
        DTPKalenderStartDatum.Size = New System.Drawing.Size(102, 21)
        DTPKalenderStartDatum.TabIndex = 98
        cmdMonat.AdjustImageLocation = New System.Drawing.Point(0, 0)
        BallTT.SetBalloonText(cmdMonat, "Monatsübersicht im Kalender anzeigen")
        cmdMonat.BtnShape = MyXPButton.emunType.BtnShape.Arrow
        cmdMonat.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        cmdMonat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdMonat.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        cmdMonat.Location = New System.Drawing.Point(345, 1)
        cmdMonat.Name = "cmdMonat"
        cmdMonat.Size = New System.Drawing.Size(63, 29)
        cmdMonat.TabIndex = 97
        cmdMonat.Text = "Monat"
        cmdMonat.UseVisualStyleBackColor = True
        cmdWoche.AdjustImageLocation = New System.Drawing.Point(0, 0)
        cmdWoche.BackColor = System.Drawing.SystemColors.Control
        BallTT.SetBalloonText(cmdWoche, "Wochenübersicht im Kalender anzeigen")
        cmdWoche.BtnShape = MyXPButton.emunType.BtnShape.Arrow
        cmdWoche.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        cmdWoche.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdWoche.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        cmdWoche.Location = New System.Drawing.Point(283, 1)
        cmdWoche.Name = "cmdWoche"
        cmdWoche.Size = New System.Drawing.Size(63, 29)
        cmdWoche.TabIndex = 96
        cmdWoche.Text = "Woche"
        cmdWoche.UseVisualStyleBackColor = False
        cmdTag.AdjustImageLocation = New System.Drawing.Point(0, 0)
        BallTT.SetBalloonText(cmdTag, "Tag im Kalender anzeigen")
        cmdTag.BtnShape = MyXPButton.emunType.BtnShape.Arrow
        cmdTag.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        cmdTag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdTag.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        cmdTag.Location = New System.Drawing.Point(221, 1)
        cmdTag.Name = "cmdTag"
        cmdTag.Size = New System.Drawing.Size(63, 29)
        cmdTag.TabIndex = 95
        cmdTag.Text = "Tag"
        cmdTag.UseVisualStyleBackColor = True
        MonthView.ArrowsColor = System.Drawing.SystemColors.Window
        MonthView.ArrowsSelectedColor = System.Drawing.Color.Gold
        BallTT.SetBalloonText(MonthView, Nothing)
        MonthView.DayBackgroundColor = System.Drawing.Color.Empty
        MonthView.DayGrayedText = System.Drawing.SystemColors.GrayText
        MonthView.DaySelectedBackgroundColor = System.Drawing.SystemColors.Highlight
        MonthView.DaySelectedColor = System.Drawing.SystemColors.WindowText
        MonthView.DaySelectedTextColor = System.Drawing.SystemColors.HighlightText
        MonthView.Dock = System.Windows.Forms.DockStyle.Left
        MonthView.ItemPadding = New System.Windows.Forms.Padding(2)
        MonthView.Location = New System.Drawing.Point(0, 0)
        MonthView.MonthTitleColor = System.Drawing.SystemColors.ActiveCaption
        MonthView.MonthTitleColorInactive = System.Drawing.SystemColors.InactiveCaption
        MonthView.MonthTitleTextColor = System.Drawing.SystemColors.ActiveCaptionText
        MonthView.MonthTitleTextColorInactive = System.Drawing.SystemColors.InactiveCaptionText
        MonthView.Name = "MonthView"
        MonthView.Size = New System.Drawing.Size(218, 117)
        MonthView.TabIndex = 1
        MonthView.Text = "MonthView"
        MonthView.TodayBorderColor = System.Drawing.Color.Red
        MonthView.WorkWeekEnd = System.DayOfWeek.Saturday
        MonthView.WorkWeekStart = System.DayOfWeek.Sunday
        BallTT.SetBalloonText(MenuStrip1, Nothing)
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KalenderToolStripMenuItem})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New System.Drawing.Size(1867, 24)
        MenuStrip1.TabIndex = 95
        MenuStrip1.Text = "MenuStrip1"
        KalenderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.redTagToolStripMenuItem, Me.yellowTagToolStripMenuItem, Me.greenTagToolStripMenuItem, Me.blueTagToolStripMenuItem, Me.otherColorTagToolStripMenuItem, Me.ToolStripSeparator1, Me.MusterToolStripMenuItem, Me.ZeitskalaToolStripMenuItem, Me.ToolStripSeparator3, Me.selectImageToolStripMenuItem, Me.BildAusrichtungToolStripMenuItem, Me.ToolStripSeparator4, Me.editItemToolStripMenuItem})
        KalenderToolStripMenuItem.Name = "KalenderToolStripMenuItem"
        KalenderToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        KalenderToolStripMenuItem.Text = "Kalender"
        redTagToolStripMenuItem.Name = "redTagToolStripMenuItem"
        redTagToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        redTagToolStripMenuItem.Text = "Rote Markierung"
        yellowTagToolStripMenuItem.Name = "yellowTagToolStripMenuItem"
        yellowTagToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        yellowTagToolStripMenuItem.Text = "Gelbe Markierung"
        greenTagToolStripMenuItem.Name = "greenTagToolStripMenuItem"
        greenTagToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        greenTagToolStripMenuItem.Text = "Grüne Markierung"
        blueTagToolStripMenuItem.Name = "blueTagToolStripMenuItem"
        blueTagToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        blueTagToolStripMenuItem.Text = "Blaue Markierung"
        otherColorTagToolStripMenuItem.Name = "otherColorTagToolStripMenuItem"
        otherColorTagToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        otherColorTagToolStripMenuItem.Text = "Weitere Markierungsfarben..."
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(223, 6)
        MusterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagonalToolStripMenuItem, Me.VertikalToolStripMenuItem, Me.HorizontalToolStripMenuItem, Me.hatchToolStripMenuItem, Me.ToolStripSeparator2, Me.noneToolStripMenuItem})
        MusterToolStripMenuItem.Name = "MusterToolStripMenuItem"
        MusterToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        MusterToolStripMenuItem.Text = "Muster"
        DiagonalToolStripMenuItem.Name = "DiagonalToolStripMenuItem"
        DiagonalToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        DiagonalToolStripMenuItem.Text = "Diagonal"
        VertikalToolStripMenuItem.Name = "VertikalToolStripMenuItem"
        VertikalToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        VertikalToolStripMenuItem.Text = "Vertikal"
        HorizontalToolStripMenuItem.Name = "HorizontalToolStripMenuItem"
        HorizontalToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        HorizontalToolStripMenuItem.Text = "Horizonal"
        hatchToolStripMenuItem.Name = "hatchToolStripMenuItem"
        hatchToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        hatchToolStripMenuItem.Text = "Gekreuzt"
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(122, 6)
        noneToolStripMenuItem.Name = "noneToolStripMenuItem"
        noneToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        noneToolStripMenuItem.Text = "Keine"
        ZeitskalaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu1Hour, Me.mnu30Min, Me.mnu15Min, Me.mnu10Min, Me.mnu6Min, Me.mnu5Min})
        ZeitskalaToolStripMenuItem.Name = "ZeitskalaToolStripMenuItem"
        ZeitskalaToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        ZeitskalaToolStripMenuItem.Text = "Zeitskala"
        mnu1Hour.Name = "mnu1Hour"
        mnu1Hour.Size = New System.Drawing.Size(134, 22)
        mnu1Hour.Text = "1 Stunde"
        mnu30Min.Name = "mnu30Min"
        mnu30Min.Size = New System.Drawing.Size(134, 22)
        mnu30Min.Text = "30 Minuten"
        mnu15Min.Name = "mnu15Min"
        mnu15Min.Size = New System.Drawing.Size(134, 22)
        mnu15Min.Text = "15 Minuten"
        mnu10Min.Name = "mnu10Min"
        mnu10Min.Size = New System.Drawing.Size(134, 22)
        mnu10Min.Text = "10 Minuten"
        mnu6Min.Name = "mnu6Min"
        mnu6Min.Size = New System.Drawing.Size(134, 22)
        mnu6Min.Text = "6 Minuten"
        mnu5Min.Name = "mnu5Min"
        mnu5Min.Size = New System.Drawing.Size(134, 22)
        mnu5Min.Text = "5 Minuten"
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New System.Drawing.Size(223, 6)
        selectImageToolStripMenuItem.Enabled = False
        selectImageToolStripMenuItem.Name = "selectImageToolStripMenuItem"
        selectImageToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        selectImageToolStripMenuItem.Text = "Bild auswählen"
        BildAusrichtungToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.northToolStripMenuItem, Me.eastToolStripMenuItem, Me.southToolStripMenuItem, Me.westToolStripMenuItem})
        BildAusrichtungToolStripMenuItem.Enabled = False
        BildAusrichtungToolStripMenuItem.Name = "BildAusrichtungToolStripMenuItem"
        BildAusrichtungToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        BildAusrichtungToolStripMenuItem.Text = "Bild Ausrichtung"
        northToolStripMenuItem.Name = "northToolStripMenuItem"
        northToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        northToolStripMenuItem.Text = "Norden"
        eastToolStripMenuItem.Name = "eastToolStripMenuItem"
        eastToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        eastToolStripMenuItem.Text = "Osten"
        southToolStripMenuItem.Name = "southToolStripMenuItem"
        southToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        southToolStripMenuItem.Text = "Süden"
        westToolStripMenuItem.Name = "westToolStripMenuItem"
        westToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        westToolStripMenuItem.Text = "Westen"
        ToolStripSeparator4.Name = "ToolStripSeparator4"
        ToolStripSeparator4.Size = New System.Drawing.Size(223, 6)
        editItemToolStripMenuItem.Name = "editItemToolStripMenuItem"
        editItemToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        editItemToolStripMenuItem.Text = "Element-Text editieren"
        dlgFileOpen.FileName = "dlgFileOpen"
        RibbonButton1.Image = CType(resources.GetObject("RibbonButton1.Image"), System.Drawing.Image)
        RibbonButton1.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
        RibbonButton1.Text = "RibbonButton1"
        RibbonButton2.Image = CType(resources.GetObject("RibbonButton2.Image"), System.Drawing.Image)
        RibbonButton2.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
        RibbonButton2.Text = "RibbonButton2"
        HP1.HelpNamespace = Application.StartupPath & "\HTMLHelp\PW-Soft-Hilfe.chm"
        T1.Interval = 10000
        BallTT.BackColor = System.Drawing.Color.AliceBlue
        BallTT.ForeColor = System.Drawing.SystemColors.InfoText
        BallTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        BallTT.Title = "Hinweis"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1867, 726)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlReparaturen)
        Me.Controls.Add(Me.pnlKalender)
        Me.Controls.Add(Me.PnlKontakte)
        Me.Controls.Add(Me.PNLTankdaten)
        Me.Controls.Add(Me.pnlFahrtenbuch)
        Me.Controls.Add(Me.FahrzeugBasis)
        Me.Controls.Add(Me.pnlReifen)
        Me.Controls.Add(Me.pnlDokumente)
        Me.Controls.Add(Me.PanelÜbersicht)
        Me.Controls.Add(Me.pnlSchäden)
        Me.Controls.Add(Me.pnlSchlüssel)
        Me.Controls.Add(Me.pnlÜbrigeKosten)
        Me.Controls.Add(Me.BNNAvigator)
        Me.Controls.Add(Me.lvFahrzeuge)
        Me.Controls.Add(Me.ribbon1)
        Me.Controls.Add(Me.mnuStripBottom)
        Me.Controls.Add(Me.MenuStrip1)
        HP1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuStripBottom
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1085, 742)
        Me.Name = "frmMain"
        HP1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PW-Soft"
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNNAvigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNNAvigator.ResumeLayout(False)
        Me.BNNAvigator.PerformLayout()
        Me.PanelÜbersicht.ResumeLayout(False)
        Me.PanelÜbersicht.PerformLayout()
        Me.pnlDashboardTanken.ResumeLayout(False)
        Me.pnlDashboardTermine.ResumeLayout(False)
        Me.pnlLizenzangaben.ResumeLayout(False)
        Me.pnlLizenzangaben.PerformLayout()
        Me.FahrzeugBasis.ResumeLayout(False)
        Me.FahrzeugBasis.PerformLayout()
        CType(Me.picFahrzeug, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlKontakte.ResumeLayout(False)
        Me.PnlKontakte.PerformLayout()
        Me.pnlFahrtenbuch.ResumeLayout(False)
        Me.pnlFahrtenbuch.PerformLayout()
        Me.PNLTankdaten.ResumeLayout(False)
        Me.PNLTankdaten.PerformLayout()
        Me.pnlTankenTotal.ResumeLayout(False)
        Me.pnlTankenTotal.PerformLayout()
        Me.pnlÜbrigeKosten.ResumeLayout(False)
        Me.pnlÜbrigeKosten.PerformLayout()
        Me.pnlDokumente.ResumeLayout(False)
        Me.pnlSchlüssel.ResumeLayout(False)
        Me.pnlReifen.ResumeLayout(False)
        Me.pnlReparaturen.ResumeLayout(False)
        Me.panelKosten.ResumeLayout(False)
        Me.panelKosten.PerformLayout()
        Me.pnlSchäden.ResumeLayout(False)
        Me.ppnlSchadendetails.ResumeLayout(False)
        Me.ppnlSchadendetails.PerformLayout()
        CType(Me.picMainSkizzen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKalender.ResumeLayout(False)
        Me.pnlKalender.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

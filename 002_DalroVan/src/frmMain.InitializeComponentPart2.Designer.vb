#Region "Imports"

Imports System.Net.Mail.Attachment
Imports System.Data.OleDb
Imports System.Text
Imports Microsoft.Office.Interop
Imports System.Data
Imports MyXPButton
Imports System.Web

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lvDashboardTanken.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cDashboardID, Me.cDashboardDatumZeit, Me.cDashboardKm, Me.cDashboardLiter, Me.cDashboardLiterpreis, Me.cDashboardRabatt, Me.cDashboardTotal, Me.cDashboardTreibstoffArt})
        Me.lvDashboardTanken.Enabled = False
        Me.lvDashboardTanken.FullRowSelect = True
        Me.lvDashboardTanken.GridLines = True
        Me.lvDashboardTanken.HideSelection = False
        Me.lvDashboardTanken.Location = New System.Drawing.Point(3, 3)
        Me.lvDashboardTanken.MultiSelect = False
        Me.lvDashboardTanken.Name = "lvDashboardTanken"
        Me.lvDashboardTanken.Size = New System.Drawing.Size(460, 125)
        Me.lvDashboardTanken.TabIndex = 65
        Me.lvDashboardTanken.UseCompatibleStateImageBehavior = False
        Me.lvDashboardTanken.View = System.Windows.Forms.View.Details
        '
        'cDashboardID
        '
        Me.cDashboardID.Text = "ID"
        Me.cDashboardID.Width = 0
        '
        'cDashboardDatumZeit
        '
        Me.cDashboardDatumZeit.Text = "Datum / Zeit"
        Me.cDashboardDatumZeit.Width = 80
        '
        'cDashboardKm
        '
        Me.cDashboardKm.Text = "KM-Stand"
        Me.cDashboardKm.Width = 70
        '
        'cDashboardLiter
        '
        Me.cDashboardLiter.Text = "Liter"
        Me.cDashboardLiter.Width = 50
        '
        'cDashboardLiterpreis
        '
        Me.cDashboardLiterpreis.Text = "Literpreis"
        '
        'cDashboardRabatt
        '
        Me.cDashboardRabatt.Text = "Rabatt"
        Me.cDashboardRabatt.Width = 50
        '
        'cDashboardTotal
        '
        Me.cDashboardTotal.Text = "Total"
        Me.cDashboardTotal.Width = 50
        '
        'cDashboardTreibstoffArt
        '
        Me.cDashboardTreibstoffArt.Text = "Treibst.-Art"
        Me.cDashboardTreibstoffArt.Width = 90
        '
        'pnlDashboardTermine
        '
        Me.BallTT.SetBalloonText(Me.pnlDashboardTermine, Nothing)
        Me.pnlDashboardTermine.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlDashboardTermine.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Raised3D
        Me.pnlDashboardTermine.CaptionBeginColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlDashboardTermine.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlDashboardTermine.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlDashboardTermine.CaptionHeight = 22
        Me.pnlDashboardTermine.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Left
        Me.pnlDashboardTermine.CaptionText = "Nächsten Termine"
        Me.pnlDashboardTermine.CaptionVisible = True
        Me.pnlDashboardTermine.Controls.Add(Me.lvDashboardTermine)
        Me.pnlDashboardTermine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDashboardTermine.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlDashboardTermine.GradientEnd = System.Drawing.SystemColors.ControlLight
        Me.pnlDashboardTermine.GradientStart = System.Drawing.SystemColors.Window
        Me.pnlDashboardTermine.Location = New System.Drawing.Point(499, 114)
        Me.pnlDashboardTermine.Name = "pnlDashboardTermine"
        Me.pnlDashboardTermine.PanelIcon = Nothing
        Me.pnlDashboardTermine.PanelIconVisible = False
        Me.pnlDashboardTermine.Size = New System.Drawing.Size(479, 132)
        Me.pnlDashboardTermine.TabIndex = 90
        Me.pnlDashboardTermine.TextAntialias = True
        '
        'lvDashboardTermine
        '
        Me.lvDashboardTermine.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvDashboardTermine, Nothing)
        Me.lvDashboardTermine.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvDashboardTermine.Enabled = False
        Me.lvDashboardTermine.FullRowSelect = True
        Me.lvDashboardTermine.GridLines = True
        Me.lvDashboardTermine.HideSelection = False
        Me.lvDashboardTermine.Location = New System.Drawing.Point(3, 4)
        Me.lvDashboardTermine.Name = "lvDashboardTermine"
        Me.lvDashboardTermine.Size = New System.Drawing.Size(446, 97)
        Me.lvDashboardTermine.TabIndex = 64
        Me.lvDashboardTermine.UseCompatibleStateImageBehavior = False
        Me.lvDashboardTermine.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 4
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Terminart"
        Me.ColumnHeader2.Width = 154
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Ort"
        Me.ColumnHeader3.Width = 188
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Datum"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Zeit"
        '
        'pnlLizenzangaben
        '
        Me.BallTT.SetBalloonText(Me.pnlLizenzangaben, Nothing)
        Me.pnlLizenzangaben.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlLizenzangaben.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Raised3D
        Me.pnlLizenzangaben.CaptionBeginColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlLizenzangaben.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlLizenzangaben.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlLizenzangaben.CaptionHeight = 22
        Me.pnlLizenzangaben.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Left
        Me.pnlLizenzangaben.CaptionText = "Lizenzangaben"
        Me.pnlLizenzangaben.CaptionVisible = True
        Me.pnlLizenzangaben.Controls.Add(Me.txtLizenziertAm)
        Me.pnlLizenzangaben.Controls.Add(Me.txtFreischaltcode)
        Me.pnlLizenzangaben.Controls.Add(Me.txtLizenziert)
        Me.pnlLizenzangaben.Controls.Add(Me.txtEdition)
        Me.pnlLizenzangaben.Controls.Add(Me.lblLizenziertAm)
        Me.pnlLizenzangaben.Controls.Add(Me.lblCode)
        Me.pnlLizenzangaben.Controls.Add(Me.lblLizenziert)
        Me.pnlLizenzangaben.Controls.Add(Me.lblEdition)
        Me.pnlLizenzangaben.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlLizenzangaben.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlLizenzangaben.GradientEnd = System.Drawing.SystemColors.ControlLight
        Me.pnlLizenzangaben.GradientStart = System.Drawing.SystemColors.Window
        Me.pnlLizenzangaben.Location = New System.Drawing.Point(19, 114)
        Me.pnlLizenzangaben.Name = "pnlLizenzangaben"
        Me.pnlLizenzangaben.PanelIcon = Nothing
        Me.pnlLizenzangaben.PanelIconVisible = False
        Me.pnlLizenzangaben.Size = New System.Drawing.Size(471, 132)
        Me.pnlLizenzangaben.TabIndex = 89
        Me.pnlLizenzangaben.TextAntialias = True
        '
        'txtLizenziertAm
        '
        Me.txtLizenziertAm.BackColor = System.Drawing.SystemColors.Control
        Me.BallTT.SetBalloonText(Me.txtLizenziertAm, Nothing)
        Me.txtLizenziertAm.Location = New System.Drawing.Point(291, 33)
        Me.txtLizenziertAm.Name = "txtLizenziertAm"
        Me.txtLizenziertAm.Size = New System.Drawing.Size(122, 21)
        Me.txtLizenziertAm.TabIndex = 22
        '
        'txtFreischaltcode
        '
        Me.txtFreischaltcode.BackColor = System.Drawing.SystemColors.Control
        Me.BallTT.SetBalloonText(Me.txtFreischaltcode, Nothing)
        Me.txtFreischaltcode.Location = New System.Drawing.Point(87, 59)
        Me.txtFreischaltcode.Name = "txtFreischaltcode"
        Me.txtFreischaltcode.Size = New System.Drawing.Size(151, 21)
        Me.txtFreischaltcode.TabIndex = 21
        '
        'txtLizenziert
        '
        Me.txtLizenziert.BackColor = System.Drawing.SystemColors.Control
        Me.BallTT.SetBalloonText(Me.txtLizenziert, Nothing)
        Me.txtLizenziert.Location = New System.Drawing.Point(87, 36)
        Me.txtLizenziert.Name = "txtLizenziert"
        Me.txtLizenziert.Size = New System.Drawing.Size(151, 21)
        Me.txtLizenziert.TabIndex = 20
        '
        'txtEdition
        '
        Me.txtEdition.BackColor = System.Drawing.SystemColors.Control
        Me.BallTT.SetBalloonText(Me.txtEdition, Nothing)
        Me.txtEdition.Location = New System.Drawing.Point(87, 13)
        Me.txtEdition.Name = "txtEdition"
        Me.txtEdition.Size = New System.Drawing.Size(151, 21)
        Me.txtEdition.TabIndex = 19
        '
        'lblLizenziertAm
        '
        Me.lblLizenziertAm.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLizenziertAm, Nothing)
        Me.lblLizenziertAm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenziertAm.Location = New System.Drawing.Point(259, 37)
        Me.lblLizenziertAm.Name = "lblLizenziertAm"
        Me.lblLizenziertAm.Size = New System.Drawing.Size(24, 14)
        Me.lblLizenziertAm.TabIndex = 18
        Me.lblLizenziertAm.Text = "am:"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblCode, Nothing)
        Me.lblCode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(15, 60)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(35, 14)
        Me.lblCode.TabIndex = 17
        Me.lblCode.Text = "Code:"
        '
        'lblLizenziert
        '
        Me.lblLizenziert.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLizenziert, Nothing)
        Me.lblLizenziert.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenziert.Location = New System.Drawing.Point(15, 37)
        Me.lblLizenziert.Name = "lblLizenziert"
        Me.lblLizenziert.Size = New System.Drawing.Size(57, 14)
        Me.lblLizenziert.TabIndex = 16
        Me.lblLizenziert.Text = "Lizenziert:"
        '
        'lblEdition
        '
        Me.lblEdition.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblEdition, Nothing)
        Me.lblEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition.Location = New System.Drawing.Point(15, 16)
        Me.lblEdition.Name = "lblEdition"
        Me.lblEdition.Size = New System.Drawing.Size(41, 14)
        Me.lblEdition.TabIndex = 15
        Me.lblEdition.Text = "Edition:"
        '
        'cmdDashboardHelp
        '
        Me.cmdDashboardHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDashboardHelp, "Hilfe Index mit F1 öffnen")
        Me.cmdDashboardHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDashboardHelp.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.HP1.SetHelpKeyword(Me.cmdDashboardHelp, "index.html")
        Me.HP1.SetHelpNavigator(Me.cmdDashboardHelp, System.Windows.Forms.HelpNavigator.Topic)
        Me.HP1.SetHelpString(Me.cmdDashboardHelp, "")
        Me.cmdDashboardHelp.Image = CType(resources.GetObject("cmdDashboardHelp.Image"), System.Drawing.Image)
        Me.cmdDashboardHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDashboardHelp.Location = New System.Drawing.Point(279, 0)
        Me.cmdDashboardHelp.Name = "cmdDashboardHelp"
        Me.HP1.SetShowHelp(Me.cmdDashboardHelp, True)
        Me.cmdDashboardHelp.Size = New System.Drawing.Size(33, 28)
        Me.cmdDashboardHelp.TabIndex = 88
        Me.cmdDashboardHelp.UseVisualStyleBackColor = True
        '
        'lblTestphaseBisInfo
        '
        Me.lblTestphaseBisInfo.BackColor = System.Drawing.SystemColors.Menu
        Me.BallTT.SetBalloonText(Me.lblTestphaseBisInfo, Nothing)
        Me.lblTestphaseBisInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTestphaseBisInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestphaseBisInfo.ForeColor = System.Drawing.Color.Red
        Me.lblTestphaseBisInfo.Location = New System.Drawing.Point(19, 87)
        Me.lblTestphaseBisInfo.Multiline = True
        Me.lblTestphaseBisInfo.Name = "lblTestphaseBisInfo"
        Me.lblTestphaseBisInfo.Size = New System.Drawing.Size(765, 21)
        Me.lblTestphaseBisInfo.TabIndex = 2
        Me.lblTestphaseBisInfo.Text = "Die Testphase von PW-Soft beträgt noch [$] Tage"
        '
        'lblProgramminfo
        '
        Me.lblProgramminfo.BackColor = System.Drawing.SystemColors.Menu
        Me.BallTT.SetBalloonText(Me.lblProgramminfo, Nothing)
        Me.lblProgramminfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblProgramminfo.Enabled = False
        Me.lblProgramminfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramminfo.Location = New System.Drawing.Point(19, 28)
        Me.lblProgramminfo.Multiline = True
        Me.lblProgramminfo.Name = "lblProgramminfo"
        Me.lblProgramminfo.Size = New System.Drawing.Size(765, 60)
        Me.lblProgramminfo.TabIndex = 1
        Me.lblProgramminfo.Text = resources.GetString("lblProgramminfo.Text")
        '
        'lblWillkommenTitel
        '
        Me.lblWillkommenTitel.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblWillkommenTitel, Nothing)
        Me.lblWillkommenTitel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWillkommenTitel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWillkommenTitel.Location = New System.Drawing.Point(15, 1)
        Me.lblWillkommenTitel.Name = "lblWillkommenTitel"
        Me.lblWillkommenTitel.Size = New System.Drawing.Size(259, 24)
        Me.lblWillkommenTitel.TabIndex = 0
        Me.lblWillkommenTitel.Text = "Willkommen bei PW-Soft"
        '
        'FahrzeugBasis
        '
        Me.FahrzeugBasis.BackColor = System.Drawing.Color.OldLace
        Me.BallTT.SetBalloonText(Me.FahrzeugBasis, Nothing)
        Me.FahrzeugBasis.Controls.Add(Me.cmdViewOldTermine)
        Me.FahrzeugBasis.Controls.Add(Me.cmdDeleteTermin)
        Me.FahrzeugBasis.Controls.Add(Me.cmdAddTermin)
        Me.FahrzeugBasis.Controls.Add(Me.cmdSaveImage)
        Me.FahrzeugBasis.Controls.Add(Me.picFahrzeug)
        Me.FahrzeugBasis.Controls.Add(Me.lvTermine)
        Me.FahrzeugBasis.Controls.Add(Me.txtBemerkungen)
        Me.FahrzeugBasis.Controls.Add(Me.cmbAufbau)
        Me.FahrzeugBasis.Controls.Add(Me.lblNächsterTermin)
        Me.FahrzeugBasis.Controls.Add(Me.cmbZulassungsart)
        Me.FahrzeugBasis.Controls.Add(Me.lblZulassungsart)
        Me.FahrzeugBasis.Controls.Add(Me.DTPickerZulassung)
        Me.FahrzeugBasis.Controls.Add(Me.lblZulassung)
        Me.FahrzeugBasis.Controls.Add(Me.lblGarantie)
        Me.FahrzeugBasis.Controls.Add(Me.txtAnschaffungsjahr)
        Me.FahrzeugBasis.Controls.Add(Me.lblBaujahr)
        Me.FahrzeugBasis.Controls.Add(Me.cmbMotorArt)
        Me.FahrzeugBasis.Controls.Add(Me.lblMotorenart)
        Me.FahrzeugBasis.Controls.Add(Me.cmbGetriebeart)
        Me.FahrzeugBasis.Controls.Add(Me.cmbHersteller)
        Me.FahrzeugBasis.Controls.Add(Me.cmbBaureihe)
        Me.FahrzeugBasis.Controls.Add(Me.cmbKlasse)
        Me.FahrzeugBasis.Controls.Add(Me.txtFarbe)
        Me.FahrzeugBasis.Controls.Add(Me.cmbTüren)
        Me.FahrzeugBasis.Controls.Add(Me.cmbAnzahlSitzplätze)
        Me.FahrzeugBasis.Controls.Add(Me.cmbTreibstoffart)
        Me.FahrzeugBasis.Controls.Add(Me.txtLeistung)
        Me.FahrzeugBasis.Controls.Add(Me.txtHubraum)
        Me.FahrzeugBasis.Controls.Add(Me.txtGesamtgewicht)
        Me.FahrzeugBasis.Controls.Add(Me.txtLeergewicht)
        Me.FahrzeugBasis.Controls.Add(Me.txtHöhe)
        Me.FahrzeugBasis.Controls.Add(Me.txtBreite)
        Me.FahrzeugBasis.Controls.Add(Me.txtLänge)
        Me.FahrzeugBasis.Controls.Add(Me.lblBemerkungen)
        Me.FahrzeugBasis.Controls.Add(Me.lblHöhe)
        Me.FahrzeugBasis.Controls.Add(Me.lblBreite)
        Me.FahrzeugBasis.Controls.Add(Me.lblLänge)
        Me.FahrzeugBasis.Controls.Add(Me.lblGesamtgewicht)
        Me.FahrzeugBasis.Controls.Add(Me.lblLeergewicht)
        Me.FahrzeugBasis.Controls.Add(Me.lblLeistung)
        Me.FahrzeugBasis.Controls.Add(Me.lblHubraum)
        Me.FahrzeugBasis.Controls.Add(Me.lblEnergieart)
        Me.FahrzeugBasis.Controls.Add(Me.lblAnzahlSitzplätze)
        Me.FahrzeugBasis.Controls.Add(Me.lblTüren)
        Me.FahrzeugBasis.Controls.Add(Me.lblAufbau)
        Me.FahrzeugBasis.Controls.Add(Me.lblFarbe)
        Me.FahrzeugBasis.Controls.Add(Me.lblKlasse)
        Me.FahrzeugBasis.Controls.Add(Me.lblBaureihe)
        Me.FahrzeugBasis.Controls.Add(Me.lblHersteller)
        Me.FahrzeugBasis.Controls.Add(Me.txtGarantie)
        Me.FahrzeugBasis.Controls.Add(Me.txtBaujahr)
        Me.FahrzeugBasis.Controls.Add(Me.txtStammnummer)
        Me.FahrzeugBasis.Controls.Add(Me.txtKennzeichen)
        Me.FahrzeugBasis.Controls.Add(Me.lblAnschaffungsjahr)
        Me.FahrzeugBasis.Controls.Add(Me.lblGetriebeart)
        Me.FahrzeugBasis.Controls.Add(Me.lblStammNr)
        Me.FahrzeugBasis.Controls.Add(Me.lblKennzeichen)
        Me.FahrzeugBasis.Location = New System.Drawing.Point(1008, 175)
        Me.FahrzeugBasis.Name = "FahrzeugBasis"
        Me.FahrzeugBasis.Size = New System.Drawing.Size(963, 432)
        Me.FahrzeugBasis.TabIndex = 82
        '
        'cmdViewOldTermine
        '
        Me.cmdViewOldTermine.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdViewOldTermine, "Erledigte Termine anzeigen")
        Me.cmdViewOldTermine.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdViewOldTermine.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdViewOldTermine.Image = CType(resources.GetObject("cmdViewOldTermine.Image"), System.Drawing.Image)
        Me.cmdViewOldTermine.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdViewOldTermine.Location = New System.Drawing.Point(459, 391)
        Me.cmdViewOldTermine.Name = "cmdViewOldTermine"
        Me.cmdViewOldTermine.Size = New System.Drawing.Size(33, 29)
        Me.cmdViewOldTermine.TabIndex = 81
        Me.cmdViewOldTermine.UseVisualStyleBackColor = True
        '
        'cmdDeleteTermin
        '
        Me.cmdDeleteTermin.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteTermin, "Termin löschen")
        Me.cmdDeleteTermin.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteTermin.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDeleteTermin.Image = CType(resources.GetObject("cmdDeleteTermin.Image"), System.Drawing.Image)
        Me.cmdDeleteTermin.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteTermin.Location = New System.Drawing.Point(428, 391)
        Me.cmdDeleteTermin.Name = "cmdDeleteTermin"
        Me.cmdDeleteTermin.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteTermin.TabIndex = 80
        Me.cmdDeleteTermin.UseVisualStyleBackColor = True
        '
        'cmdAddTermin
        '
        Me.cmdAddTermin.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddTermin, Nothing)
        Me.cmdAddTermin.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddTermin.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdAddTermin.Image = CType(resources.GetObject("cmdAddTermin.Image"), System.Drawing.Image)
        Me.cmdAddTermin.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddTermin.Location = New System.Drawing.Point(396, 391)
        Me.cmdAddTermin.Name = "cmdAddTermin"
        Me.cmdAddTermin.Size = New System.Drawing.Size(33, 29)
        Me.cmdAddTermin.TabIndex = 79
        Me.cmdAddTermin.UseVisualStyleBackColor = True
        '
        'cmdSaveImage
        '
        Me.cmdSaveImage.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveImage, "Die Bildgrösse darf 600 X 800 Pixel nicht überschreiten")
        Me.cmdSaveImage.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSaveImage.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSaveImage.Image = CType(resources.GetObject("cmdSaveImage.Image"), System.Drawing.Image)
        Me.cmdSaveImage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveImage.Location = New System.Drawing.Point(671, 171)
        Me.cmdSaveImage.Name = "cmdSaveImage"
        Me.cmdSaveImage.Size = New System.Drawing.Size(33, 28)
        Me.cmdSaveImage.TabIndex = 64
        Me.cmdSaveImage.UseVisualStyleBackColor = True
        '
        'picFahrzeug
        '
        Me.BallTT.SetBalloonText(Me.picFahrzeug, Nothing)
        Me.picFahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFahrzeug.Location = New System.Drawing.Point(672, 12)
        Me.picFahrzeug.Name = "picFahrzeug"
        Me.picFahrzeug.Size = New System.Drawing.Size(195, 160)
        Me.picFahrzeug.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFahrzeug.TabIndex = 63
        Me.picFahrzeug.TabStop = False
        '
        'lvTermine
        '
        Me.lvTermine.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvTermine, Nothing)
        Me.lvTermine.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.colPrüfung, Me.colOrt, Me.colDatum, Me.colZeit})
        Me.lvTermine.FullRowSelect = True
        Me.lvTermine.GridLines = True
        Me.lvTermine.HideSelection = False
        Me.lvTermine.HotTracking = True
        Me.lvTermine.HoverSelection = True
        Me.lvTermine.Location = New System.Drawing.Point(396, 277)
        Me.lvTermine.Name = "lvTermine"
        Me.lvTermine.Size = New System.Drawing.Size(471, 108)
        Me.lvTermine.TabIndex = 62
        Me.lvTermine.UseCompatibleStateImageBehavior = False
        Me.lvTermine.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 4
        '
        'colPrüfung
        '
        Me.colPrüfung.Text = "Terminart"
        Me.colPrüfung.Width = 154
        '
        'colOrt
        '
        Me.colOrt.Text = "Ort/Text"
        Me.colOrt.Width = 188
        '
        'colDatum
        '
        Me.colDatum.Text = "Datum"
        '
        'colZeit
        '
        Me.colZeit.Text = "Zeit"
        '
        'txtBemerkungen
        '
        Me.txtBemerkungen.AcceptsTab = True
        Me.BallTT.SetBalloonText(Me.txtBemerkungen, Nothing)
        Me.txtBemerkungen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBemerkungen.Location = New System.Drawing.Point(15, 276)
        Me.txtBemerkungen.Multiline = True
        Me.txtBemerkungen.Name = "txtBemerkungen"
        Me.txtBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBemerkungen.Size = New System.Drawing.Size(361, 110)
        Me.txtBemerkungen.TabIndex = 25
        '
        'cmbAufbau
        '
        Me.BallTT.SetBalloonText(Me.cmbAufbau, Nothing)
        Me.cmbAufbau.FormattingEnabled = True
        Me.cmbAufbau.Location = New System.Drawing.Point(93, 106)
        Me.cmbAufbau.Name = "cmbAufbau"
        Me.cmbAufbau.Size = New System.Drawing.Size(86, 21)
        Me.cmbAufbau.TabIndex = 5
        '
        'lblNächsterTermin
        '
        Me.lblNächsterTermin.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblNächsterTermin, Nothing)
        Me.lblNächsterTermin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNächsterTermin.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblNächsterTermin.Location = New System.Drawing.Point(391, 257)
        Me.lblNächsterTermin.Name = "lblNächsterTermin"
        Me.lblNächsterTermin.Size = New System.Drawing.Size(121, 16)
        Me.lblNächsterTermin.TabIndex = 61
        Me.lblNächsterTermin.Text = "Nächsten Termine"
        '
        'cmbZulassungsart
        '
        Me.BallTT.SetBalloonText(Me.cmbZulassungsart, Nothing)
        Me.cmbZulassungsart.FormattingEnabled = True
        Me.cmbZulassungsart.Location = New System.Drawing.Point(502, 203)
        Me.cmbZulassungsart.Name = "cmbZulassungsart"
        Me.cmbZulassungsart.Size = New System.Drawing.Size(274, 21)
        Me.cmbZulassungsart.TabIndex = 24
        '
        'lblZulassungsart
        '
        Me.lblZulassungsart.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblZulassungsart, Nothing)
        Me.lblZulassungsart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZulassungsart.Location = New System.Drawing.Point(391, 207)
        Me.lblZulassungsart.Name = "lblZulassungsart"
        Me.lblZulassungsart.Size = New System.Drawing.Size(88, 16)
        Me.lblZulassungsart.TabIndex = 59
        Me.lblZulassungsart.Text = "Zulassungsart"
        '
        'DTPickerZulassung
        '
        Me.BallTT.SetBalloonText(Me.DTPickerZulassung, Nothing)
        Me.DTPickerZulassung.CalendarFont = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPickerZulassung.CustomFormat = "dd.MM.yyyy"
        Me.DTPickerZulassung.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPickerZulassung.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerZulassung.Location = New System.Drawing.Point(502, 177)
        Me.DTPickerZulassung.Name = "DTPickerZulassung"
        Me.DTPickerZulassung.Size = New System.Drawing.Size(124, 20)
        Me.DTPickerZulassung.TabIndex = 23
        '
        'lblZulassung
        '
        Me.lblZulassung.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblZulassung, Nothing)
        Me.lblZulassung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZulassung.Location = New System.Drawing.Point(391, 180)
        Me.lblZulassung.Name = "lblZulassung"
        Me.lblZulassung.Size = New System.Drawing.Size(66, 16)
        Me.lblZulassung.TabIndex = 57
        Me.lblZulassung.Text = "Zulassung"
        '
        'lblGarantie
        '
        Me.lblGarantie.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblGarantie, Nothing)
        Me.lblGarantie.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarantie.Location = New System.Drawing.Point(391, 156)
        Me.lblGarantie.Name = "lblGarantie"
        Me.lblGarantie.Size = New System.Drawing.Size(56, 16)
        Me.lblGarantie.TabIndex = 56
        Me.lblGarantie.Text = "Garantie"
        '
        'txtAnschaffungsjahr
        '
        Me.BallTT.SetBalloonText(Me.txtAnschaffungsjahr, Nothing)
        Me.txtAnschaffungsjahr.Location = New System.Drawing.Point(502, 130)
        Me.txtAnschaffungsjahr.Name = "txtAnschaffungsjahr"
        Me.txtAnschaffungsjahr.Size = New System.Drawing.Size(69, 20)
        Me.txtAnschaffungsjahr.TabIndex = 21
        '
        'lblBaujahr
        '
        Me.lblBaujahr.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBaujahr, Nothing)
        Me.lblBaujahr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaujahr.Location = New System.Drawing.Point(391, 112)
        Me.lblBaujahr.Name = "lblBaujahr"
        Me.lblBaujahr.Size = New System.Drawing.Size(51, 16)
        Me.lblBaujahr.TabIndex = 54
        Me.lblBaujahr.Text = "Baujahr"
        '
        'cmbMotorArt
        '
        Me.BallTT.SetBalloonText(Me.cmbMotorArt, Nothing)
        Me.cmbMotorArt.FormattingEnabled = True
        Me.cmbMotorArt.Items.AddRange(New Object() {"Benzin", "Diesel", "Gas", "Hybrid", "Otto", "Wankel", "Elektro"})
        Me.cmbMotorArt.Location = New System.Drawing.Point(502, 59)
        Me.cmbMotorArt.Name = "cmbMotorArt"
        Me.cmbMotorArt.Size = New System.Drawing.Size(164, 21)
        Me.cmbMotorArt.TabIndex = 18
        '
        'lblMotorenart
        '
        Me.lblMotorenart.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblMotorenart, Nothing)
        Me.lblMotorenart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotorenart.Location = New System.Drawing.Point(391, 64)
        Me.lblMotorenart.Name = "lblMotorenart"
        Me.lblMotorenart.Size = New System.Drawing.Size(69, 16)
        Me.lblMotorenart.TabIndex = 52
        Me.lblMotorenart.Text = "Motorenart"
        '
        'cmbGetriebeart
        '
        Me.BallTT.SetBalloonText(Me.cmbGetriebeart, Nothing)
        Me.cmbGetriebeart.FormattingEnabled = True
        Me.cmbGetriebeart.Items.AddRange(New Object() {"", "Automatikgetriebe", "Schaltgetriebe"})
        Me.cmbGetriebeart.Location = New System.Drawing.Point(502, 83)
        Me.cmbGetriebeart.Name = "cmbGetriebeart"
        Me.cmbGetriebeart.Size = New System.Drawing.Size(164, 21)
        Me.cmbGetriebeart.TabIndex = 19
        '
        'cmbHersteller
        '
        Me.BallTT.SetBalloonText(Me.cmbHersteller, Nothing)
        Me.cmbHersteller.FormattingEnabled = True
        Me.cmbHersteller.Location = New System.Drawing.Point(93, 16)
        Me.cmbHersteller.Name = "cmbHersteller"
        Me.cmbHersteller.Size = New System.Drawing.Size(193, 21)
        Me.cmbHersteller.TabIndex = 1
        '
        'cmbBaureihe
        '
        Me.BallTT.SetBalloonText(Me.cmbBaureihe, Nothing)
        Me.cmbBaureihe.FormattingEnabled = True
        Me.cmbBaureihe.Location = New System.Drawing.Point(93, 40)
        Me.cmbBaureihe.Name = "cmbBaureihe"
        Me.cmbBaureihe.Size = New System.Drawing.Size(193, 21)
        Me.cmbBaureihe.TabIndex = 2
        '
        'cmbKlasse
        '
        Me.BallTT.SetBalloonText(Me.cmbKlasse, Nothing)
        Me.cmbKlasse.FormattingEnabled = True
        Me.cmbKlasse.Location = New System.Drawing.Point(93, 63)
        Me.cmbKlasse.Name = "cmbKlasse"
        Me.cmbKlasse.Size = New System.Drawing.Size(193, 21)
        Me.cmbKlasse.TabIndex = 3
        '
        'txtFarbe
        '
        Me.BallTT.SetBalloonText(Me.txtFarbe, Nothing)
        Me.txtFarbe.Location = New System.Drawing.Point(93, 84)
        Me.txtFarbe.MaxLength = 50
        Me.txtFarbe.Name = "txtFarbe"
        Me.txtFarbe.Size = New System.Drawing.Size(193, 20)
        Me.txtFarbe.TabIndex = 4
        '
        'cmbTüren
        '
        Me.BallTT.SetBalloonText(Me.cmbTüren, Nothing)
        Me.cmbTüren.FormattingEnabled = True
        Me.cmbTüren.Items.AddRange(New Object() {"2", "3", "4", "5"})
        Me.cmbTüren.Location = New System.Drawing.Point(238, 107)
        Me.cmbTüren.Name = "cmbTüren"
        Me.cmbTüren.Size = New System.Drawing.Size(48, 21)
        Me.cmbTüren.TabIndex = 6
        '
        'cmbAnzahlSitzplätze
        '
        Me.BallTT.SetBalloonText(Me.cmbAnzahlSitzplätze, Nothing)
        Me.cmbAnzahlSitzplätze.FormattingEnabled = True
        Me.cmbAnzahlSitzplätze.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbAnzahlSitzplätze.Location = New System.Drawing.Point(115, 129)
        Me.cmbAnzahlSitzplätze.Name = "cmbAnzahlSitzplätze"
        Me.cmbAnzahlSitzplätze.Size = New System.Drawing.Size(64, 21)
        Me.cmbAnzahlSitzplätze.TabIndex = 7
        '
        'cmbTreibstoffart
        '
        Me.BallTT.SetBalloonText(Me.cmbTreibstoffart, Nothing)
        Me.cmbTreibstoffart.FormattingEnabled = True
        Me.cmbTreibstoffart.Location = New System.Drawing.Point(91, 151)
        Me.cmbTreibstoffart.Name = "cmbTreibstoffart"
        Me.cmbTreibstoffart.Size = New System.Drawing.Size(88, 21)
        Me.cmbTreibstoffart.TabIndex = 8
        '
        'txtLeistung
        '
        Me.BallTT.SetBalloonText(Me.txtLeistung, Nothing)
        Me.txtLeistung.Location = New System.Drawing.Point(251, 176)
        Me.txtLeistung.MaxLength = 100
        Me.txtLeistung.Name = "txtLeistung"
        Me.txtLeistung.Size = New System.Drawing.Size(126, 20)
        Me.txtLeistung.TabIndex = 10
        '
        'txtHubraum
        '
        Me.BallTT.SetBalloonText(Me.txtHubraum, Nothing)
        Me.txtHubraum.Location = New System.Drawing.Point(91, 176)
        Me.txtHubraum.MaxLength = 30
        Me.txtHubraum.Name = "txtHubraum"
        Me.txtHubraum.Size = New System.Drawing.Size(88, 20)
        Me.txtHubraum.TabIndex = 9
        '
        'txtGesamtgewicht
        '
        Me.BallTT.SetBalloonText(Me.txtGesamtgewicht, Nothing)
        Me.txtGesamtgewicht.Location = New System.Drawing.Point(309, 200)
        Me.txtGesamtgewicht.Name = "txtGesamtgewicht"
        Me.txtGesamtgewicht.Size = New System.Drawing.Size(68, 20)
        Me.txtGesamtgewicht.TabIndex = 12
        '
        'txtLeergewicht
        '
        Me.BallTT.SetBalloonText(Me.txtLeergewicht, Nothing)
        Me.txtLeergewicht.Location = New System.Drawing.Point(91, 200)
        Me.txtLeergewicht.Name = "txtLeergewicht"
        Me.txtLeergewicht.Size = New System.Drawing.Size(88, 20)
        Me.txtLeergewicht.TabIndex = 11
        '
        'txtHöhe
        '
        Me.BallTT.SetBalloonText(Me.txtHöhe, Nothing)
        Me.txtHöhe.Location = New System.Drawing.Point(235, 227)
        Me.txtHöhe.Name = "txtHöhe"
        Me.txtHöhe.Size = New System.Drawing.Size(34, 20)
        Me.txtHöhe.TabIndex = 15
        '
        'txtBreite
        '
        Me.BallTT.SetBalloonText(Me.txtBreite, Nothing)
        Me.txtBreite.Location = New System.Drawing.Point(145, 227)
        Me.txtBreite.Name = "txtBreite"
        Me.txtBreite.Size = New System.Drawing.Size(34, 20)
        Me.txtBreite.TabIndex = 14
        '
        'txtLänge
        '
        Me.BallTT.SetBalloonText(Me.txtLänge, Nothing)
        Me.txtLänge.Location = New System.Drawing.Point(55, 227)
        Me.txtLänge.Name = "txtLänge"
        Me.txtLänge.Size = New System.Drawing.Size(34, 20)
        Me.txtLänge.TabIndex = 13
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBemerkungen, Nothing)
        Me.lblBemerkungen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBemerkungen.Location = New System.Drawing.Point(12, 257)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.Size = New System.Drawing.Size(87, 16)
        Me.lblBemerkungen.TabIndex = 34
        Me.lblBemerkungen.Text = "Bemerkungen"
        '
        'lblHöhe
        '
        Me.lblHöhe.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblHöhe, Nothing)
        Me.lblHöhe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHöhe.Location = New System.Drawing.Point(194, 231)
        Me.lblHöhe.Name = "lblHöhe"
        Me.lblHöhe.Size = New System.Drawing.Size(37, 16)
        Me.lblHöhe.TabIndex = 33
        Me.lblHöhe.Text = "Höhe"
        '
        'lblBreite
        '
        Me.lblBreite.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBreite, Nothing)
        Me.lblBreite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBreite.Location = New System.Drawing.Point(100, 231)
        Me.lblBreite.Name = "lblBreite"
        Me.lblBreite.Size = New System.Drawing.Size(41, 16)
        Me.lblBreite.TabIndex = 32
        Me.lblBreite.Text = "Breite"
        '
        'lblLänge
        '
        Me.lblLänge.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLänge, Nothing)
        Me.lblLänge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLänge.Location = New System.Drawing.Point(12, 231)
        Me.lblLänge.Name = "lblLänge"
        Me.lblLänge.Size = New System.Drawing.Size(42, 16)
        Me.lblLänge.TabIndex = 31
        Me.lblLänge.Text = "Länge"
        '
        'lblGesamtgewicht
        '
        Me.lblGesamtgewicht.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblGesamtgewicht, Nothing)
        Me.lblGesamtgewicht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesamtgewicht.Location = New System.Drawing.Point(183, 204)
        Me.lblGesamtgewicht.Name = "lblGesamtgewicht"
        Me.lblGesamtgewicht.Size = New System.Drawing.Size(126, 16)
        Me.lblGesamtgewicht.TabIndex = 30
        Me.lblGesamtgewicht.Text = "Zug. Gesamtgewicht"
        '
        'lblLeergewicht
        '
        Me.lblLeergewicht.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLeergewicht, Nothing)
        Me.lblLeergewicht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeergewicht.Location = New System.Drawing.Point(12, 204)
        Me.lblLeergewicht.Name = "lblLeergewicht"
        Me.lblLeergewicht.Size = New System.Drawing.Size(76, 16)
        Me.lblLeergewicht.TabIndex = 29
        Me.lblLeergewicht.Text = "Leergewicht"
        '
        'lblLeistung
        '
        Me.lblLeistung.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLeistung, Nothing)
        Me.lblLeistung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeistung.Location = New System.Drawing.Point(194, 180)
        Me.lblLeistung.Name = "lblLeistung"
        Me.lblLeistung.Size = New System.Drawing.Size(56, 16)
        Me.lblLeistung.TabIndex = 28
        Me.lblLeistung.Text = "Leistung"
        '
        'lblHubraum
        '
        Me.lblHubraum.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblHubraum, Nothing)
        Me.lblHubraum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHubraum.Location = New System.Drawing.Point(12, 180)
        Me.lblHubraum.Name = "lblHubraum"
        Me.lblHubraum.Size = New System.Drawing.Size(59, 16)
        Me.lblHubraum.TabIndex = 27
        Me.lblHubraum.Text = "Hubraum"
        '
        'lblEnergieart
        '
        Me.lblEnergieart.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblEnergieart, Nothing)
        Me.lblEnergieart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnergieart.Location = New System.Drawing.Point(12, 156)
        Me.lblEnergieart.Name = "lblEnergieart"
        Me.lblEnergieart.Size = New System.Drawing.Size(74, 16)
        Me.lblEnergieart.TabIndex = 26
        Me.lblEnergieart.Text = "Treibstoffart"
        '
        'lblAnzahlSitzplätze
        '
        Me.lblAnzahlSitzplätze.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAnzahlSitzplätze, Nothing)
        Me.lblAnzahlSitzplätze.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahlSitzplätze.Location = New System.Drawing.Point(12, 134)
        Me.lblAnzahlSitzplätze.Name = "lblAnzahlSitzplätze"
        Me.lblAnzahlSitzplätze.Size = New System.Drawing.Size(96, 16)
        Me.lblAnzahlSitzplätze.TabIndex = 25
        Me.lblAnzahlSitzplätze.Text = "Anz. Sitzplätze"
        '
        'lblTüren
        '
        Me.lblTüren.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTüren, Nothing)
        Me.lblTüren.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTüren.Location = New System.Drawing.Point(192, 112)
        Me.lblTüren.Name = "lblTüren"
        Me.lblTüren.Size = New System.Drawing.Size(39, 16)
        Me.lblTüren.TabIndex = 24
        Me.lblTüren.Text = "Türen"
        '
        'lblAufbau
        '
        Me.lblAufbau.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAufbau, Nothing)
        Me.lblAufbau.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAufbau.Location = New System.Drawing.Point(12, 112)
        Me.lblAufbau.Name = "lblAufbau"
        Me.lblAufbau.Size = New System.Drawing.Size(47, 16)
        Me.lblAufbau.TabIndex = 23
        Me.lblAufbau.Text = "Aufbau"
        '
        'lblFarbe
        '
        Me.lblFarbe.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblFarbe, Nothing)
        Me.lblFarbe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarbe.Location = New System.Drawing.Point(12, 88)
        Me.lblFarbe.Name = "lblFarbe"
        Me.lblFarbe.Size = New System.Drawing.Size(40, 16)
        Me.lblFarbe.TabIndex = 22
        Me.lblFarbe.Text = "Farbe"
        '
        'lblKlasse
        '
        Me.lblKlasse.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKlasse, Nothing)
        Me.lblKlasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKlasse.Location = New System.Drawing.Point(12, 64)
        Me.lblKlasse.Name = "lblKlasse"
        Me.lblKlasse.Size = New System.Drawing.Size(47, 16)
        Me.lblKlasse.TabIndex = 21
        Me.lblKlasse.Text = "Klasse"
        '
        'lblBaureihe
        '
        Me.lblBaureihe.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBaureihe, Nothing)
        Me.lblBaureihe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaureihe.Location = New System.Drawing.Point(12, 40)
        Me.lblBaureihe.Name = "lblBaureihe"
        Me.lblBaureihe.Size = New System.Drawing.Size(58, 16)
        Me.lblBaureihe.TabIndex = 20
        Me.lblBaureihe.Text = "Baureihe"
        '
        'lblHersteller
        '
        Me.lblHersteller.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblHersteller, Nothing)
        Me.lblHersteller.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHersteller.Location = New System.Drawing.Point(12, 16)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.Size = New System.Drawing.Size(62, 16)
        Me.lblHersteller.TabIndex = 19
        Me.lblHersteller.Text = "Hersteller"
        '
        'txtGarantie
        '
        Me.BallTT.SetBalloonText(Me.txtGarantie, Nothing)
        Me.txtGarantie.Location = New System.Drawing.Point(502, 151)
        Me.txtGarantie.Name = "txtGarantie"
        Me.txtGarantie.Size = New System.Drawing.Size(69, 20)
        Me.txtGarantie.TabIndex = 22
        '
        'txtBaujahr
        '
        Me.BallTT.SetBalloonText(Me.txtBaujahr, Nothing)
        Me.txtBaujahr.Location = New System.Drawing.Point(502, 108)
        Me.txtBaujahr.Name = "txtBaujahr"
        Me.txtBaujahr.Size = New System.Drawing.Size(69, 20)
        Me.txtBaujahr.TabIndex = 20
        '
        'txtStammnummer
        '
        Me.BallTT.SetBalloonText(Me.txtStammnummer, Nothing)
        Me.txtStammnummer.Location = New System.Drawing.Point(502, 36)
        Me.txtStammnummer.Name = "txtStammnummer"
        Me.txtStammnummer.Size = New System.Drawing.Size(164, 20)
        Me.txtStammnummer.TabIndex = 17
        '
        'txtKennzeichen
        '
        Me.BallTT.SetBalloonText(Me.txtKennzeichen, Nothing)
        Me.txtKennzeichen.Location = New System.Drawing.Point(502, 13)
        Me.txtKennzeichen.Name = "txtKennzeichen"
        Me.txtKennzeichen.Size = New System.Drawing.Size(164, 20)
        Me.txtKennzeichen.TabIndex = 16
        '
        'lblAnschaffungsjahr
        '
        Me.lblAnschaffungsjahr.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAnschaffungsjahr, Nothing)
        Me.lblAnschaffungsjahr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnschaffungsjahr.Location = New System.Drawing.Point(391, 134)
        Me.lblAnschaffungsjahr.Name = "lblAnschaffungsjahr"
        Me.lblAnschaffungsjahr.Size = New System.Drawing.Size(106, 16)
        Me.lblAnschaffungsjahr.TabIndex = 14
        Me.lblAnschaffungsjahr.Text = "Anschaffungsjahr"
        '
        'lblGetriebeart
        '
        Me.lblGetriebeart.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblGetriebeart, Nothing)
        Me.lblGetriebeart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetriebeart.Location = New System.Drawing.Point(391, 88)
        Me.lblGetriebeart.Name = "lblGetriebeart"
        Me.lblGetriebeart.Size = New System.Drawing.Size(71, 16)
        Me.lblGetriebeart.TabIndex = 13
        Me.lblGetriebeart.Text = "Getriebeart"
        '
        'lblStammNr
        '
        Me.lblStammNr.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblStammNr, Nothing)
        Me.lblStammNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStammNr.Location = New System.Drawing.Point(391, 40)
        Me.lblStammNr.Name = "lblStammNr"
        Me.lblStammNr.Size = New System.Drawing.Size(69, 16)
        Me.lblStammNr.TabIndex = 12
        Me.lblStammNr.Text = "Stamm-Nr."
        '
        'lblKennzeichen
        '
        Me.lblKennzeichen.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKennzeichen, Nothing)
        Me.lblKennzeichen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKennzeichen.Location = New System.Drawing.Point(391, 16)
        Me.lblKennzeichen.Name = "lblKennzeichen"
        Me.lblKennzeichen.Size = New System.Drawing.Size(82, 16)
        Me.lblKennzeichen.TabIndex = 11
        Me.lblKennzeichen.Text = "Kennzeichen"
        '
        'PnlKontakte
        '
        Me.BallTT.SetBalloonText(Me.PnlKontakte, Nothing)
        Me.PnlKontakte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlKontakte.Controls.Add(Me.cmdKontakteDruckansicht)
        Me.PnlKontakte.Controls.Add(Me.cmbKontaktGruppe)
        Me.PnlKontakte.Controls.Add(Me.lblKontaktGruppenfilter)
        Me.PnlKontakte.Controls.Add(Me.cmdDeleteKontakt)
        Me.PnlKontakte.Controls.Add(Me.lvKontakte)
        Me.PnlKontakte.Controls.Add(Me.cmbFilterAktive)
        Me.PnlKontakte.Controls.Add(Me.lblFilter)
        Me.PnlKontakte.Controls.Add(Me.cmdAddKontakt)
        Me.PnlKontakte.Location = New System.Drawing.Point(788, 172)
        Me.PnlKontakte.Name = "PnlKontakte"
        Me.PnlKontakte.Size = New System.Drawing.Size(94, 160)
        Me.PnlKontakte.TabIndex = 83
        '
        'cmdKontakteDruckansicht
        '
        Me.cmdKontakteDruckansicht.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdKontakteDruckansicht, "Kontakte druckansicht")
        Me.cmdKontakteDruckansicht.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdKontakteDruckansicht.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdKontakteDruckansicht.Image = CType(resources.GetObject("cmdKontakteDruckansicht.Image"), System.Drawing.Image)
        Me.cmdKontakteDruckansicht.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdKontakteDruckansicht.Location = New System.Drawing.Point(500, 119)
        Me.cmdKontakteDruckansicht.Name = "cmdKontakteDruckansicht"
        Me.cmdKontakteDruckansicht.Size = New System.Drawing.Size(33, 29)
        Me.cmdKontakteDruckansicht.TabIndex = 94
        Me.cmdKontakteDruckansicht.UseVisualStyleBackColor = True
        '
        'cmbKontaktGruppe
        '
        Me.BallTT.SetBalloonText(Me.cmbKontaktGruppe, Nothing)
        Me.cmbKontaktGruppe.FormattingEnabled = True
        Me.cmbKontaktGruppe.Location = New System.Drawing.Point(335, 119)
        Me.cmbKontaktGruppe.Name = "cmbKontaktGruppe"
        Me.cmbKontaktGruppe.Size = New System.Drawing.Size(155, 21)
        Me.cmbKontaktGruppe.TabIndex = 89
        '
        'lblKontaktGruppenfilter
        '
        Me.lblKontaktGruppenfilter.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKontaktGruppenfilter, Nothing)
        Me.lblKontaktGruppenfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKontaktGruppenfilter.Location = New System.Drawing.Point(283, 123)
        Me.lblKontaktGruppenfilter.Name = "lblKontaktGruppenfilter"
        Me.lblKontaktGruppenfilter.Size = New System.Drawing.Size(46, 14)
        Me.lblKontaktGruppenfilter.TabIndex = 88
        Me.lblKontaktGruppenfilter.Text = "Gruppe:"
        '
        'cmdDeleteKontakt
        '
        Me.cmdDeleteKontakt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteKontakt, "Kontakt löschen")
        Me.cmdDeleteKontakt.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteKontakt.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDeleteKontakt.Image = CType(resources.GetObject("cmdDeleteKontakt.Image"), System.Drawing.Image)
        Me.cmdDeleteKontakt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteKontakt.Location = New System.Drawing.Point(32, 116)
        Me.cmdDeleteKontakt.Name = "cmdDeleteKontakt"
        Me.cmdDeleteKontakt.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteKontakt.TabIndex = 87
        Me.cmdDeleteKontakt.UseVisualStyleBackColor = True
        '
        'lvKontakte
        '
        Me.lvKontakte.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BallTT.SetBalloonText(Me.lvKontakte, Nothing)
        Me.lvKontakte.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID, Me.cGruppe, Me.cFirma, Me.cAnrede, Me.cName, Me.cVorname, Me.cStrasse, Me.cPLZ, Me.cOrt, Me.cLand, Me.cZusatz, Me.cTelefon1, Me.cTelefon2, Me.cEMail, Me.cHomepage, Me.cAktiv})
        Me.lvKontakte.FullRowSelect = True
        Me.lvKontakte.GridLines = True
        Me.lvKontakte.HideSelection = False
        Me.lvKontakte.HotTracking = True
        Me.lvKontakte.HoverSelection = True
        Me.lvKontakte.Location = New System.Drawing.Point(3, 9)
        Me.lvKontakte.MultiSelect = False
        Me.lvKontakte.Name = "lvKontakte"
        Me.lvKontakte.Size = New System.Drawing.Size(858, 96)
        Me.lvKontakte.TabIndex = 63
        Me.lvKontakte.UseCompatibleStateImageBehavior = False
        Me.lvKontakte.View = System.Windows.Forms.View.Details
        '
        'ID
        '
        Me.ID.Text = "ID"
        Me.ID.Width = 4
        '
        'cGruppe
        '
        Me.cGruppe.Text = "Gruppe"
        Me.cGruppe.Width = 80
        '
        'cFirma
        '
        Me.cFirma.Text = "Firma"
        Me.cFirma.Width = 120
        '
        'cAnrede
        '
        Me.cAnrede.Text = "Anrede"
        Me.cAnrede.Width = 47
        '
        'cName
        '
        Me.cName.Text = "Name"
        Me.cName.Width = 100
        '
        'cVorname
        '
        Me.cVorname.Text = "Vorname"
        Me.cVorname.Width = 92
        '
        'cStrasse
        '
        Me.cStrasse.Text = "Strasse"
        Me.cStrasse.Width = 120
        '
        'cPLZ
        '
        Me.cPLZ.Text = "PLZ"
        Me.cPLZ.Width = 47
        '
        'cOrt
        '
        Me.cOrt.Text = "Ort"
        Me.cOrt.Width = 100
        '
        'cLand
        '
        Me.cLand.Text = "Land"
        Me.cLand.Width = 70
        '
        'cZusatz
        '
        Me.cZusatz.Text = "Freifeld"
        Me.cZusatz.Width = 100
        '
        'cTelefon1
        '
        Me.cTelefon1.Text = "Telefon 1"
        Me.cTelefon1.Width = 87
        '
        'cTelefon2
        '
        Me.cTelefon2.Text = "Telefon 2"
        Me.cTelefon2.Width = 100
        '
        'cEMail
        '
        Me.cEMail.Text = "E-Mail"
        Me.cEMail.Width = 120
        '
        'cHomepage
        '
        Me.cHomepage.Text = "Homepage"
        Me.cHomepage.Width = 120
        '
        'cAktiv
        '
        Me.cAktiv.Text = "Aktiv"
        Me.cAktiv.Width = 40
        '
        'cmbFilterAktive
        '
        Me.BallTT.SetBalloonText(Me.cmbFilterAktive, Nothing)
        Me.cmbFilterAktive.FormattingEnabled = True
        Me.cmbFilterAktive.Items.AddRange(New Object() {"Alle anzeigen", "Aktive anzeigen", "Inaktive anzeigen"})
        Me.cmbFilterAktive.Location = New System.Drawing.Point(110, 119)
        Me.cmbFilterAktive.Name = "cmbFilterAktive"
        Me.cmbFilterAktive.Size = New System.Drawing.Size(155, 21)
        Me.cmbFilterAktive.TabIndex = 82
        Me.cmbFilterAktive.Text = "Alle anzeigen"
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblFilter, Nothing)
        Me.lblFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.Location = New System.Drawing.Point(75, 123)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(33, 14)
        Me.lblFilter.TabIndex = 81
        Me.lblFilter.Text = "Filter:"
        '
        'cmdAddKontakt
        '
        Me.cmdAddKontakt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddKontakt, "Neuer Kontakt hinzufügen")
        Me.cmdAddKontakt.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddKontakt.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdAddKontakt.Image = CType(resources.GetObject("cmdAddKontakt.Image"), System.Drawing.Image)
        Me.cmdAddKontakt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddKontakt.Location = New System.Drawing.Point(1, 115)
        Me.cmdAddKontakt.Name = "cmdAddKontakt"
        Me.cmdAddKontakt.Size = New System.Drawing.Size(33, 29)
        Me.cmdAddKontakt.TabIndex = 80
        Me.cmdAddKontakt.UseVisualStyleBackColor = True
        '
        'pnlFahrtenbuch
        '
        Me.BallTT.SetBalloonText(Me.pnlFahrtenbuch, Nothing)
        Me.pnlFahrtenbuch.Controls.Add(Me.cmdDeleteFahrtenbuchItem)
        Me.pnlFahrtenbuch.Controls.Add(Me.cmbFilterFahrt)
        Me.pnlFahrtenbuch.Controls.Add(Me.lblFilterFahrt)
        Me.pnlFahrtenbuch.Controls.Add(Me.cmdAddFahrt)
        Me.pnlFahrtenbuch.Controls.Add(Me.LVFahrtenbuch)
        Me.pnlFahrtenbuch.Location = New System.Drawing.Point(352, 477)
    End Sub

End Class

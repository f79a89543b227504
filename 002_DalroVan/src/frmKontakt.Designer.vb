<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKontakt
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKontakt))
      Me.lblGruppe = New System.Windows.Forms.Label()
      Me.cmbGruppe = New System.Windows.Forms.ComboBox()
      Me.chkAktiv = New System.Windows.Forms.CheckBox()
      Me.lblAnrede = New System.Windows.Forms.Label()
      Me.cmbAnrede = New System.Windows.Forms.ComboBox()
      Me.lblVorname = New System.Windows.Forms.Label()
      Me.lblNachname = New System.Windows.Forms.Label()
      Me.txtVorname = New System.Windows.Forms.TextBox()
      Me.txtNachname = New System.Windows.Forms.TextBox()
      Me.lblPLZ = New System.Windows.Forms.Label()
      Me.txtPLZ = New System.Windows.Forms.TextBox()
      Me.lblOrt = New System.Windows.Forms.Label()
      Me.txtOrt = New System.Windows.Forms.TextBox()
      Me.lblFirma = New System.Windows.Forms.Label()
      Me.txtFirma = New System.Windows.Forms.TextBox()
      Me.lblStrasse = New System.Windows.Forms.Label()
      Me.txtStrasse = New System.Windows.Forms.TextBox()
      Me.lblAdresszusatz = New System.Windows.Forms.Label()
      Me.txtAdresszusatz = New System.Windows.Forms.TextBox()
      Me.lblLand = New System.Windows.Forms.Label()
      Me.cmbLand = New System.Windows.Forms.ComboBox()
      Me.lblBemerkungen = New System.Windows.Forms.Label()
      Me.txtBemerkungen = New System.Windows.Forms.TextBox()
      Me.lblBild1 = New System.Windows.Forms.Label()
      Me.lblGeburtsdatum = New System.Windows.Forms.Label()
      Me.DTGeburtsdatum = New System.Windows.Forms.DateTimePicker()
      Me.TabKontakt = New System.Windows.Forms.TabControl()
      Me.TabPage1 = New System.Windows.Forms.TabPage()
      Me.cmdOpenWeb = New MyXPButton.MyXPButton()
      Me.cmdOpenOutlookMail = New MyXPButton.MyXPButton()
      Me.txtHomepage = New System.Windows.Forms.TextBox()
      Me.txtMail = New System.Windows.Forms.TextBox()
      Me.txtFreifeld = New System.Windows.Forms.TextBox()
      Me.txtTel2 = New System.Windows.Forms.TextBox()
      Me.txtTel1 = New System.Windows.Forms.TextBox()
      Me.lblWeb = New System.Windows.Forms.Label()
      Me.lblMail = New System.Windows.Forms.Label()
      Me.lblFreifeld = New System.Windows.Forms.Label()
      Me.lblTel2 = New System.Windows.Forms.Label()
      Me.lblTel1 = New System.Windows.Forms.Label()
      Me.TabPage2 = New System.Windows.Forms.TabPage()
      Me.cmdDokumentOpen = New MyXPButton.MyXPButton()
      Me.cmdShowPath = New MyXPButton.MyXPButton()
      Me.cmdAddDokument = New MyXPButton.MyXPButton()
      Me.lvKontaktDokumente = New System.Windows.Forms.ListView()
      Me.colID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.colDokument = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.TabPage3 = New System.Windows.Forms.TabPage()
      Me.dlgFileOpen = New System.Windows.Forms.OpenFileDialog()
      Me.BTT = New CustomTooltip.BalloonToolTip()
      Me.cmdDeleteImage = New MyXPButton.MyXPButton()
      Me.cmdSpeichern = New MyXPButton.MyXPButton()
      Me.cmdSaveImage = New MyXPButton.MyXPButton()
      Me.cmdSchliessen = New MyXPButton.MyXPButton()
      Me.PicPerson = New System.Windows.Forms.PictureBox()
      Me.cmdHelp = New MyXPButton.MyXPButton()
      Me.TabKontakt.SuspendLayout()
      Me.TabPage1.SuspendLayout()
      Me.TabPage2.SuspendLayout()
      CType(Me.PicPerson, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'lblGruppe
      '
      Me.lblGruppe.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblGruppe, Nothing)
      Me.lblGruppe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblGruppe.Location = New System.Drawing.Point(9, 24)
      Me.lblGruppe.Name = "lblGruppe"
      Me.lblGruppe.Size = New System.Drawing.Size(51, 15)
      Me.lblGruppe.TabIndex = 0
      Me.lblGruppe.Text = "Gruppe:"
      '
      'cmbGruppe
      '
      Me.BTT.SetBalloonText(Me.cmbGruppe, Nothing)
      Me.cmbGruppe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmbGruppe.FormattingEnabled = True
      Me.cmbGruppe.Location = New System.Drawing.Point(98, 18)
      Me.cmbGruppe.Name = "cmbGruppe"
      Me.cmbGruppe.Size = New System.Drawing.Size(92, 23)
      Me.cmbGruppe.TabIndex = 1
      '
      'chkAktiv
      '
      Me.chkAktiv.AutoSize = True
      Me.BTT.SetBalloonText(Me.chkAktiv, Nothing)
      Me.chkAktiv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkAktiv.Location = New System.Drawing.Point(212, 20)
      Me.chkAktiv.Name = "chkAktiv"
      Me.chkAktiv.Size = New System.Drawing.Size(50, 19)
      Me.chkAktiv.TabIndex = 2
      Me.chkAktiv.Text = "Aktiv"
      Me.chkAktiv.UseVisualStyleBackColor = True
      '
      'lblAnrede
      '
      Me.lblAnrede.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblAnrede, Nothing)
      Me.lblAnrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblAnrede.Location = New System.Drawing.Point(9, 85)
      Me.lblAnrede.Name = "lblAnrede"
      Me.lblAnrede.Size = New System.Drawing.Size(49, 15)
      Me.lblAnrede.TabIndex = 3
      Me.lblAnrede.Text = "Anrede:"
      '
      'cmbAnrede
      '
      Me.BTT.SetBalloonText(Me.cmbAnrede, Nothing)
      Me.cmbAnrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmbAnrede.FormattingEnabled = True
      Me.cmbAnrede.Items.AddRange(New Object() {"", "Herr", "Frau", "Mr.", "Ms."})
      Me.cmbAnrede.Location = New System.Drawing.Point(98, 79)
      Me.cmbAnrede.Name = "cmbAnrede"
      Me.cmbAnrede.Size = New System.Drawing.Size(92, 23)
      Me.cmbAnrede.TabIndex = 3
      '
      'lblVorname
      '
      Me.lblVorname.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblVorname, Nothing)
      Me.lblVorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblVorname.Location = New System.Drawing.Point(9, 109)
      Me.lblVorname.Name = "lblVorname"
      Me.lblVorname.Size = New System.Drawing.Size(59, 15)
      Me.lblVorname.TabIndex = 5
      Me.lblVorname.Text = "Vorname:"
      '
      'lblNachname
      '
      Me.lblNachname.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblNachname, Nothing)
      Me.lblNachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblNachname.Location = New System.Drawing.Point(9, 134)
      Me.lblNachname.Name = "lblNachname"
      Me.lblNachname.Size = New System.Drawing.Size(71, 15)
      Me.lblNachname.TabIndex = 6
      Me.lblNachname.Text = "Nachname:"
      '
      'txtVorname
      '
      Me.BTT.SetBalloonText(Me.txtVorname, Nothing)
      Me.txtVorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtVorname.Location = New System.Drawing.Point(98, 104)
      Me.txtVorname.MaxLength = 30
      Me.txtVorname.Name = "txtVorname"
      Me.txtVorname.Size = New System.Drawing.Size(154, 21)
      Me.txtVorname.TabIndex = 4
      '
      'txtNachname
      '
      Me.BTT.SetBalloonText(Me.txtNachname, Nothing)
      Me.txtNachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtNachname.Location = New System.Drawing.Point(98, 128)
      Me.txtNachname.MaxLength = 30
      Me.txtNachname.Name = "txtNachname"
      Me.txtNachname.Size = New System.Drawing.Size(154, 21)
      Me.txtNachname.TabIndex = 5
      '
      'lblPLZ
      '
      Me.lblPLZ.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblPLZ, Nothing)
      Me.lblPLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblPLZ.Location = New System.Drawing.Point(9, 182)
      Me.lblPLZ.Name = "lblPLZ"
      Me.lblPLZ.Size = New System.Drawing.Size(32, 15)
      Me.lblPLZ.TabIndex = 9
      Me.lblPLZ.Text = "PLZ:"
      '
      'txtPLZ
      '
      Me.BTT.SetBalloonText(Me.txtPLZ, Nothing)
      Me.txtPLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtPLZ.Location = New System.Drawing.Point(98, 176)
      Me.txtPLZ.MaxLength = 10
      Me.txtPLZ.Name = "txtPLZ"
      Me.txtPLZ.Size = New System.Drawing.Size(43, 21)
      Me.txtPLZ.TabIndex = 7
      '
      'lblOrt
      '
      Me.lblOrt.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblOrt, Nothing)
      Me.lblOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblOrt.Location = New System.Drawing.Point(158, 182)
      Me.lblOrt.Name = "lblOrt"
      Me.lblOrt.Size = New System.Drawing.Size(26, 15)
      Me.lblOrt.TabIndex = 11
      Me.lblOrt.Text = "Ort:"
      '
      'txtOrt
      '
      Me.BTT.SetBalloonText(Me.txtOrt, Nothing)
      Me.txtOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtOrt.Location = New System.Drawing.Point(190, 177)
      Me.txtOrt.MaxLength = 255
      Me.txtOrt.Name = "txtOrt"
      Me.txtOrt.Size = New System.Drawing.Size(160, 21)
      Me.txtOrt.TabIndex = 8
      '
      'lblFirma
      '
      Me.lblFirma.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblFirma, Nothing)
      Me.lblFirma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblFirma.Location = New System.Drawing.Point(9, 60)
      Me.lblFirma.Name = "lblFirma"
      Me.lblFirma.Size = New System.Drawing.Size(42, 15)
      Me.lblFirma.TabIndex = 13
      Me.lblFirma.Text = "Firma:"
      '
      'txtFirma
      '
      Me.BTT.SetBalloonText(Me.txtFirma, Nothing)
      Me.txtFirma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtFirma.Location = New System.Drawing.Point(98, 54)
      Me.txtFirma.Name = "txtFirma"
      Me.txtFirma.Size = New System.Drawing.Size(252, 21)
      Me.txtFirma.TabIndex = 2
      '
      'lblStrasse
      '
      Me.lblStrasse.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblStrasse, Nothing)
      Me.lblStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblStrasse.Location = New System.Drawing.Point(9, 158)
      Me.lblStrasse.Name = "lblStrasse"
      Me.lblStrasse.Size = New System.Drawing.Size(53, 15)
      Me.lblStrasse.TabIndex = 15
      Me.lblStrasse.Text = "Strasse:"
      '
      'txtStrasse
      '
      Me.BTT.SetBalloonText(Me.txtStrasse, Nothing)
      Me.txtStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtStrasse.Location = New System.Drawing.Point(98, 152)
      Me.txtStrasse.MaxLength = 255
      Me.txtStrasse.Name = "txtStrasse"
      Me.txtStrasse.Size = New System.Drawing.Size(252, 21)
      Me.txtStrasse.TabIndex = 6
      '
      'lblAdresszusatz
      '
      Me.lblAdresszusatz.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblAdresszusatz, Nothing)
      Me.lblAdresszusatz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblAdresszusatz.Location = New System.Drawing.Point(9, 206)
      Me.lblAdresszusatz.Name = "lblAdresszusatz"
      Me.lblAdresszusatz.Size = New System.Drawing.Size(83, 15)
      Me.lblAdresszusatz.TabIndex = 17
      Me.lblAdresszusatz.Text = "Adresszusatz:"
      '
      'txtAdresszusatz
      '
      Me.BTT.SetBalloonText(Me.txtAdresszusatz, Nothing)
      Me.txtAdresszusatz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtAdresszusatz.Location = New System.Drawing.Point(98, 200)
      Me.txtAdresszusatz.MaxLength = 255
      Me.txtAdresszusatz.Name = "txtAdresszusatz"
      Me.txtAdresszusatz.Size = New System.Drawing.Size(252, 21)
      Me.txtAdresszusatz.TabIndex = 9
      '
      'lblLand
      '
      Me.lblLand.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblLand, Nothing)
      Me.lblLand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblLand.Location = New System.Drawing.Point(9, 231)
      Me.lblLand.Name = "lblLand"
      Me.lblLand.Size = New System.Drawing.Size(38, 15)
      Me.lblLand.TabIndex = 19
      Me.lblLand.Text = "Land:"
      '
      'cmbLand
      '
      Me.BTT.SetBalloonText(Me.cmbLand, Nothing)
      Me.cmbLand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmbLand.FormattingEnabled = True
      Me.cmbLand.Location = New System.Drawing.Point(98, 223)
      Me.cmbLand.Name = "cmbLand"
      Me.cmbLand.Size = New System.Drawing.Size(252, 23)
      Me.cmbLand.TabIndex = 10
      '
      'lblBemerkungen
      '
      Me.lblBemerkungen.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblBemerkungen, Nothing)
      Me.lblBemerkungen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblBemerkungen.Location = New System.Drawing.Point(9, 260)
      Me.lblBemerkungen.Name = "lblBemerkungen"
      Me.lblBemerkungen.Size = New System.Drawing.Size(88, 15)
      Me.lblBemerkungen.TabIndex = 21
      Me.lblBemerkungen.Text = "Bemerkungen:"
      '
      'txtBemerkungen
      '
      Me.txtBemerkungen.AcceptsTab = True
      Me.BTT.SetBalloonText(Me.txtBemerkungen, Nothing)
      Me.txtBemerkungen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtBemerkungen.Location = New System.Drawing.Point(98, 254)
      Me.txtBemerkungen.Multiline = True
      Me.txtBemerkungen.Name = "txtBemerkungen"
      Me.txtBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
      Me.txtBemerkungen.Size = New System.Drawing.Size(252, 161)
      Me.txtBemerkungen.TabIndex = 11
      '
      'lblBild1
      '
      Me.lblBild1.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblBild1, Nothing)
      Me.lblBild1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblBild1.Location = New System.Drawing.Point(492, 18)
      Me.lblBild1.Name = "lblBild1"
      Me.lblBild1.Size = New System.Drawing.Size(31, 15)
      Me.lblBild1.TabIndex = 23
      Me.lblBild1.Text = "Bild:"
      '
      'lblGeburtsdatum
      '
      Me.lblGeburtsdatum.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblGeburtsdatum, Nothing)
      Me.lblGeburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblGeburtsdatum.Location = New System.Drawing.Point(365, 180)
      Me.lblGeburtsdatum.Name = "lblGeburtsdatum"
      Me.lblGeburtsdatum.Size = New System.Drawing.Size(89, 15)
      Me.lblGeburtsdatum.TabIndex = 25
      Me.lblGeburtsdatum.Text = "Geburtsdatum:"
      '
      'DTGeburtsdatum
      '
      Me.BTT.SetBalloonText(Me.DTGeburtsdatum, Nothing)
      Me.DTGeburtsdatum.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DTGeburtsdatum.CustomFormat = "dd.MM.yyyy"
      Me.DTGeburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DTGeburtsdatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
      Me.DTGeburtsdatum.Location = New System.Drawing.Point(529, 177)
      Me.DTGeburtsdatum.Name = "DTGeburtsdatum"
      Me.DTGeburtsdatum.Size = New System.Drawing.Size(101, 21)
      Me.DTGeburtsdatum.TabIndex = 26
      '
      'TabKontakt
      '
      Me.BTT.SetBalloonText(Me.TabKontakt, Nothing)
      Me.TabKontakt.Controls.Add(Me.TabPage1)
      Me.TabKontakt.Controls.Add(Me.TabPage2)
      Me.TabKontakt.Controls.Add(Me.TabPage3)
      Me.TabKontakt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TabKontakt.Location = New System.Drawing.Point(372, 204)
      Me.TabKontakt.Name = "TabKontakt"
      Me.TabKontakt.SelectedIndex = 0
      Me.TabKontakt.Size = New System.Drawing.Size(279, 211)
      Me.TabKontakt.TabIndex = 27
      '
      'TabPage1
      '
      Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
      Me.BTT.SetBalloonText(Me.TabPage1, Nothing)
      Me.TabPage1.Controls.Add(Me.cmdOpenWeb)
      Me.TabPage1.Controls.Add(Me.cmdOpenOutlookMail)
      Me.TabPage1.Controls.Add(Me.txtHomepage)
      Me.TabPage1.Controls.Add(Me.txtMail)
      Me.TabPage1.Controls.Add(Me.txtFreifeld)
      Me.TabPage1.Controls.Add(Me.txtTel2)
      Me.TabPage1.Controls.Add(Me.txtTel1)
      Me.TabPage1.Controls.Add(Me.lblWeb)
      Me.TabPage1.Controls.Add(Me.lblMail)
      Me.TabPage1.Controls.Add(Me.lblFreifeld)
      Me.TabPage1.Controls.Add(Me.lblTel2)
      Me.TabPage1.Controls.Add(Me.lblTel1)
      Me.TabPage1.Location = New System.Drawing.Point(4, 24)
      Me.TabPage1.Name = "TabPage1"
      Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
      Me.TabPage1.Size = New System.Drawing.Size(271, 183)
      Me.TabPage1.TabIndex = 0
      Me.TabPage1.Text = "Kontakt-Details"
      '
      'cmdOpenWeb
      '
      Me.cmdOpenWeb.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdOpenWeb, "Homepage im Browser öffnen")
      Me.cmdOpenWeb.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdOpenWeb.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdOpenWeb.Image = CType(resources.GetObject("cmdOpenWeb.Image"),System.Drawing.Image)
      Me.cmdOpenWeb.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdOpenWeb.Location = New System.Drawing.Point(235, 91)
      Me.cmdOpenWeb.Name = "cmdOpenWeb"
      Me.cmdOpenWeb.Size = New System.Drawing.Size(30, 25)
      Me.cmdOpenWeb.TabIndex = 67
      Me.cmdOpenWeb.UseVisualStyleBackColor = True
      '
      'cmdOpenOutlookMail
      '
      Me.cmdOpenOutlookMail.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdOpenOutlookMail, "Outlook E-Mail senden")
      Me.cmdOpenOutlookMail.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdOpenOutlookMail.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdOpenOutlookMail.Image = CType(resources.GetObject("cmdOpenOutlookMail.Image"),System.Drawing.Image)
      Me.cmdOpenOutlookMail.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdOpenOutlookMail.Location = New System.Drawing.Point(235, 67)
      Me.cmdOpenOutlookMail.Name = "cmdOpenOutlookMail"
      Me.cmdOpenOutlookMail.Size = New System.Drawing.Size(30, 25)
      Me.cmdOpenOutlookMail.TabIndex = 66
      Me.cmdOpenOutlookMail.UseVisualStyleBackColor = True
      '
      'txtHomepage
      '
      Me.BTT.SetBalloonText(Me.txtHomepage, Nothing)
      Me.txtHomepage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtHomepage.Location = New System.Drawing.Point(91, 93)
      Me.txtHomepage.MaxLength = 200
      Me.txtHomepage.Name = "txtHomepage"
      Me.txtHomepage.Size = New System.Drawing.Size(138, 21)
      Me.txtHomepage.TabIndex = 16
      '
      'txtMail
      '
      Me.BTT.SetBalloonText(Me.txtMail, Nothing)
      Me.txtMail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtMail.Location = New System.Drawing.Point(91, 69)
      Me.txtMail.MaxLength = 200
      Me.txtMail.Name = "txtMail"
      Me.txtMail.Size = New System.Drawing.Size(138, 21)
      Me.txtMail.TabIndex = 15
      '
      'txtFreifeld
      '
      Me.BTT.SetBalloonText(Me.txtFreifeld, Nothing)
      Me.txtFreifeld.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtFreifeld.Location = New System.Drawing.Point(91, 50)
      Me.txtFreifeld.MaxLength = 100
      Me.txtFreifeld.Name = "txtFreifeld"
      Me.txtFreifeld.Size = New System.Drawing.Size(138, 21)
      Me.txtFreifeld.TabIndex = 14
      '
      'txtTel2
      '
      Me.BTT.SetBalloonText(Me.txtTel2, Nothing)
      Me.txtTel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtTel2.Location = New System.Drawing.Point(91, 31)
      Me.txtTel2.MaxLength = 30
      Me.txtTel2.Name = "txtTel2"
      Me.txtTel2.Size = New System.Drawing.Size(138, 21)
      Me.txtTel2.TabIndex = 13
      '
      'txtTel1
      '
      Me.BTT.SetBalloonText(Me.txtTel1, Nothing)
      Me.txtTel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtTel1.Location = New System.Drawing.Point(91, 9)
      Me.txtTel1.MaxLength = 30
      Me.txtTel1.Name = "txtTel1"
      Me.txtTel1.Size = New System.Drawing.Size(138, 21)
      Me.txtTel1.TabIndex = 12
      '
      'lblWeb
      '
      Me.lblWeb.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblWeb, Nothing)
      Me.lblWeb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblWeb.Location = New System.Drawing.Point(6, 96)
      Me.lblWeb.Name = "lblWeb"
      Me.lblWeb.Size = New System.Drawing.Size(72, 15)
      Me.lblWeb.TabIndex = 18
      Me.lblWeb.Text = "Homepage:"
      '
      'lblMail
      '
      Me.lblMail.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblMail, Nothing)
      Me.lblMail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblMail.Location = New System.Drawing.Point(6, 75)
      Me.lblMail.Name = "lblMail"
      Me.lblMail.Size = New System.Drawing.Size(44, 15)
      Me.lblMail.TabIndex = 17
      Me.lblMail.Text = "E-Mail:"
      '
      'lblFreifeld
      '
      Me.lblFreifeld.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblFreifeld, Nothing)
      Me.lblFreifeld.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblFreifeld.Location = New System.Drawing.Point(6, 56)
      Me.lblFreifeld.Name = "lblFreifeld"
      Me.lblFreifeld.Size = New System.Drawing.Size(51, 15)
      Me.lblFreifeld.TabIndex = 16
      Me.lblFreifeld.Text = "Freifeld:"
      '
      'lblTel2
      '
      Me.lblTel2.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblTel2, Nothing)
      Me.lblTel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTel2.Location = New System.Drawing.Point(6, 37)
      Me.lblTel2.Name = "lblTel2"
      Me.lblTel2.Size = New System.Drawing.Size(39, 15)
      Me.lblTel2.TabIndex = 15
      Me.lblTel2.Text = "Tel. 2:"
      '
      'lblTel1
      '
      Me.lblTel1.AutoSize = True
      Me.BTT.SetBalloonText(Me.lblTel1, Nothing)
      Me.lblTel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTel1.Location = New System.Drawing.Point(6, 15)
      Me.lblTel1.Name = "lblTel1"
      Me.lblTel1.Size = New System.Drawing.Size(39, 15)
      Me.lblTel1.TabIndex = 14
      Me.lblTel1.Text = "Tel. 1:"
      '
      'TabPage2
      '
      Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
      Me.BTT.SetBalloonText(Me.TabPage2, Nothing)
      Me.TabPage2.Controls.Add(Me.cmdDokumentOpen)
      Me.TabPage2.Controls.Add(Me.cmdShowPath)
      Me.TabPage2.Controls.Add(Me.cmdAddDokument)
      Me.TabPage2.Controls.Add(Me.lvKontaktDokumente)
      Me.TabPage2.Location = New System.Drawing.Point(4, 24)
      Me.TabPage2.Name = "TabPage2"
      Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
      Me.TabPage2.Size = New System.Drawing.Size(271, 183)
      Me.TabPage2.TabIndex = 1
      Me.TabPage2.Text = "Dokumente"
      '
      'cmdDokumentOpen
      '
      Me.cmdDokumentOpen.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdDokumentOpen, Nothing)
      Me.cmdDokumentOpen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdDokumentOpen.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdDokumentOpen.Image = CType(resources.GetObject("cmdDokumentOpen.Image"),System.Drawing.Image)
      Me.cmdDokumentOpen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdDokumentOpen.Location = New System.Drawing.Point(36, 145)
      Me.cmdDokumentOpen.Name = "cmdDokumentOpen"
      Me.cmdDokumentOpen.Size = New System.Drawing.Size(35, 34)
      Me.cmdDokumentOpen.TabIndex = 90
      Me.cmdDokumentOpen.UseVisualStyleBackColor = True
      '
      'cmdShowPath
      '
      Me.cmdShowPath.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdShowPath, "Ordner öffnen")
      Me.cmdShowPath.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdShowPath.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdShowPath.Image = CType(resources.GetObject("cmdShowPath.Image"),System.Drawing.Image)
      Me.cmdShowPath.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdShowPath.Location = New System.Drawing.Point(69, 145)
      Me.cmdShowPath.Name = "cmdShowPath"
      Me.cmdShowPath.Size = New System.Drawing.Size(35, 34)
      Me.cmdShowPath.TabIndex = 65
      Me.cmdShowPath.UseVisualStyleBackColor = True
      '
      'cmdAddDokument
      '
      Me.cmdAddDokument.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdAddDokument, "Dokument hinzufügen")
      Me.cmdAddDokument.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdAddDokument.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdAddDokument.Image = CType(resources.GetObject("cmdAddDokument.Image"),System.Drawing.Image)
      Me.cmdAddDokument.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdAddDokument.Location = New System.Drawing.Point(3, 145)
      Me.cmdAddDokument.Name = "cmdAddDokument"
      Me.cmdAddDokument.Size = New System.Drawing.Size(35, 34)
      Me.cmdAddDokument.TabIndex = 64
      Me.cmdAddDokument.UseVisualStyleBackColor = True
      '
      'lvKontaktDokumente
      '
      Me.lvKontaktDokumente.Activation = System.Windows.Forms.ItemActivation.OneClick
      Me.BTT.SetBalloonText(Me.lvKontaktDokumente, Nothing)
      Me.lvKontaktDokumente.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.colDokument})
      Me.lvKontaktDokumente.FullRowSelect = True
      Me.lvKontaktDokumente.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
      Me.lvKontaktDokumente.HideSelection = False
      Me.lvKontaktDokumente.HotTracking = True
      Me.lvKontaktDokumente.HoverSelection = True
      Me.lvKontaktDokumente.Location = New System.Drawing.Point(3, 6)
      Me.lvKontaktDokumente.Name = "lvKontaktDokumente"
      Me.lvKontaktDokumente.Size = New System.Drawing.Size(262, 133)
      Me.lvKontaktDokumente.TabIndex = 63
      Me.lvKontaktDokumente.UseCompatibleStateImageBehavior = False
      Me.lvKontaktDokumente.View = System.Windows.Forms.View.Details
      '
      'colID
      '
      Me.colID.Text = "ID"
      Me.colID.Width = 40
      '
      'colDokument
      '
      Me.colDokument.Text = "Dokument"
      Me.colDokument.Width = 215
      '
      'TabPage3
      '
      Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
      Me.BTT.SetBalloonText(Me.TabPage3, Nothing)
      Me.TabPage3.Location = New System.Drawing.Point(4, 24)
      Me.TabPage3.Name = "TabPage3"
      Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
      Me.TabPage3.Size = New System.Drawing.Size(271, 183)
      Me.TabPage3.TabIndex = 2
      Me.TabPage3.Text = "Klassen"
      '
      'BTT
      '
      Me.BTT.BackColor = System.Drawing.SystemColors.HighlightText
      Me.BTT.ForeColor = System.Drawing.SystemColors.InfoText
      Me.BTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
      Me.BTT.Title = "Hilfe"
      '
      'cmdDeleteImage
      '
      Me.cmdDeleteImage.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdDeleteImage, "Bild löschen")
      Me.cmdDeleteImage.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdDeleteImage.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdDeleteImage.Image = CType(resources.GetObject("cmdDeleteImage.Image"),System.Drawing.Image)
      Me.cmdDeleteImage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdDeleteImage.Location = New System.Drawing.Point(558, 143)
      Me.cmdDeleteImage.Name = "cmdDeleteImage"
      Me.cmdDeleteImage.Size = New System.Drawing.Size(33, 28)
      Me.cmdDeleteImage.TabIndex = 67
      Me.cmdDeleteImage.UseVisualStyleBackColor = True
      '
      'cmdSpeichern
      '
      Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdSpeichern, Nothing)
      Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdSpeichern.Image = CType(resources.GetObject("cmdSpeichern.Image"),System.Drawing.Image)
      Me.cmdSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.cmdSpeichern.Location = New System.Drawing.Point(12, 421)
      Me.cmdSpeichern.Name = "cmdSpeichern"
      Me.cmdSpeichern.Size = New System.Drawing.Size(161, 35)
      Me.cmdSpeichern.TabIndex = 66
      Me.cmdSpeichern.Text = "S&peichern"
      Me.cmdSpeichern.UseVisualStyleBackColor = True
      '
      'cmdSaveImage
      '
      Me.cmdSaveImage.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdSaveImage, "Bild hinzufügen")
      Me.cmdSaveImage.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdSaveImage.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdSaveImage.Image = CType(resources.GetObject("cmdSaveImage.Image"),System.Drawing.Image)
      Me.cmdSaveImage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdSaveImage.Location = New System.Drawing.Point(526, 143)
      Me.cmdSaveImage.Name = "cmdSaveImage"
      Me.cmdSaveImage.Size = New System.Drawing.Size(33, 28)
      Me.cmdSaveImage.TabIndex = 65
      Me.cmdSaveImage.UseVisualStyleBackColor = True
      '
      'cmdSchliessen
      '
      Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdSchliessen, Nothing)
      Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"),System.Drawing.Image)
      Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.cmdSchliessen.Location = New System.Drawing.Point(490, 421)
      Me.cmdSchliessen.Name = "cmdSchliessen"
      Me.cmdSchliessen.Size = New System.Drawing.Size(161, 35)
      Me.cmdSchliessen.TabIndex = 28
      Me.cmdSchliessen.Text = "&Schliessen"
      Me.cmdSchliessen.UseVisualStyleBackColor = True
      '
      'PicPerson
      '
      Me.PicPerson.BackColor = System.Drawing.Color.Ivory
      Me.BTT.SetBalloonText(Me.PicPerson, Nothing)
      Me.PicPerson.Location = New System.Drawing.Point(526, 18)
      Me.PicPerson.Name = "PicPerson"
      Me.PicPerson.Size = New System.Drawing.Size(121, 127)
      Me.PicPerson.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
      Me.PicPerson.TabIndex = 24
      Me.PicPerson.TabStop = False
      '
      'cmdHelp
      '
      Me.cmdHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
      Me.BTT.SetBalloonText(Me.cmdHelp, Nothing)
      Me.cmdHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
      Me.cmdHelp.BtnStyle = MyXPButton.emunType.XPStyle.ColorTransparent
      Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"),System.Drawing.Image)
      Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
      Me.cmdHelp.Location = New System.Drawing.Point(179, 428)
      Me.cmdHelp.Name = "cmdHelp"
      Me.cmdHelp.Size = New System.Drawing.Size(33, 28)
      Me.cmdHelp.TabIndex = 90
      Me.cmdHelp.UseVisualStyleBackColor = True
      '
      'frmKontakt
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(659, 465)
      Me.ControlBox = False
      Me.Controls.Add(Me.cmdHelp)
      Me.Controls.Add(Me.cmdDeleteImage)
      Me.Controls.Add(Me.cmdSpeichern)
      Me.Controls.Add(Me.cmdSaveImage)
      Me.Controls.Add(Me.cmdSchliessen)
      Me.Controls.Add(Me.TabKontakt)
      Me.Controls.Add(Me.DTGeburtsdatum)
      Me.Controls.Add(Me.lblGeburtsdatum)
      Me.Controls.Add(Me.PicPerson)
      Me.Controls.Add(Me.lblBild1)
      Me.Controls.Add(Me.txtBemerkungen)
      Me.Controls.Add(Me.lblBemerkungen)
      Me.Controls.Add(Me.cmbLand)
      Me.Controls.Add(Me.lblLand)
      Me.Controls.Add(Me.txtAdresszusatz)
      Me.Controls.Add(Me.lblAdresszusatz)
      Me.Controls.Add(Me.txtStrasse)
      Me.Controls.Add(Me.lblStrasse)
      Me.Controls.Add(Me.txtFirma)
      Me.Controls.Add(Me.lblFirma)
      Me.Controls.Add(Me.txtOrt)
      Me.Controls.Add(Me.lblOrt)
      Me.Controls.Add(Me.txtPLZ)
      Me.Controls.Add(Me.lblPLZ)
      Me.Controls.Add(Me.txtNachname)
      Me.Controls.Add(Me.txtVorname)
      Me.Controls.Add(Me.lblNachname)
      Me.Controls.Add(Me.lblVorname)
      Me.Controls.Add(Me.cmbAnrede)
      Me.Controls.Add(Me.lblAnrede)
      Me.Controls.Add(Me.chkAktiv)
      Me.Controls.Add(Me.cmbGruppe)
      Me.Controls.Add(Me.lblGruppe)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.Name = "frmKontakt"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Kontakt erfassen / bearbeiten"
      Me.TabKontakt.ResumeLayout(false)
      Me.TabPage1.ResumeLayout(false)
      Me.TabPage1.PerformLayout
      Me.TabPage2.ResumeLayout(false)
      CType(Me.PicPerson,System.ComponentModel.ISupportInitialize).EndInit
      Me.ResumeLayout(false)
      Me.PerformLayout

End Sub
    Friend WithEvents lblGruppe As System.Windows.Forms.Label
    Friend WithEvents cmbGruppe As System.Windows.Forms.ComboBox
    Friend WithEvents chkAktiv As System.Windows.Forms.CheckBox
    Friend WithEvents lblAnrede As System.Windows.Forms.Label
    Friend WithEvents cmbAnrede As System.Windows.Forms.ComboBox
    Friend WithEvents lblVorname As System.Windows.Forms.Label
    Friend WithEvents lblNachname As System.Windows.Forms.Label
    Friend WithEvents txtVorname As System.Windows.Forms.TextBox
    Friend WithEvents txtNachname As System.Windows.Forms.TextBox
    Friend WithEvents lblPLZ As System.Windows.Forms.Label
    Friend WithEvents txtPLZ As System.Windows.Forms.TextBox
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblFirma As System.Windows.Forms.Label
    Friend WithEvents txtFirma As System.Windows.Forms.TextBox
    Friend WithEvents lblStrasse As System.Windows.Forms.Label
    Friend WithEvents txtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents lblAdresszusatz As System.Windows.Forms.Label
    Friend WithEvents txtAdresszusatz As System.Windows.Forms.TextBox
    Friend WithEvents lblLand As System.Windows.Forms.Label
    Friend WithEvents cmbLand As System.Windows.Forms.ComboBox
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents lblBild1 As System.Windows.Forms.Label
    Friend WithEvents PicPerson As System.Windows.Forms.PictureBox
    Friend WithEvents lblGeburtsdatum As System.Windows.Forms.Label
    Friend WithEvents DTGeburtsdatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabKontakt As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents lblFreifeld As System.Windows.Forms.Label
    Friend WithEvents lblTel2 As System.Windows.Forms.Label
    Friend WithEvents lblTel1 As System.Windows.Forms.Label
    Friend WithEvents txtHomepage As System.Windows.Forms.TextBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents txtFreifeld As System.Windows.Forms.TextBox
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTel1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdSaveImage As MyXPButton.MyXPButton
    Friend WithEvents lvKontaktDokumente As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDokument As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdShowPath As MyXPButton.MyXPButton
    Friend WithEvents cmdAddDokument As MyXPButton.MyXPButton
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents dlgFileOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdDeleteImage As MyXPButton.MyXPButton
    Friend WithEvents cmdOpenWeb As MyXPButton.MyXPButton
    Friend WithEvents cmdOpenOutlookMail As MyXPButton.MyXPButton
    Friend WithEvents BTT As CustomTooltip.BalloonToolTip
    Friend WithEvents cmdDokumentOpen As MyXPButton.MyXPButton
    Friend WithEvents cmdHelp As MyXPButton.MyXPButton
End Class

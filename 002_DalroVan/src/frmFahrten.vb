''' <summary>
''' Creates or edits one trip row in the Fahrtenbuch table for one vehicle. The caller sets
''' FahrzeugID, Kennzeichen, FahrtenID and bUpdate before the form loads. Load then fills the combos
''' and either loads the stored row or clears the inputs, and sets localized captions. Save builds
''' an Insert or an Update from the controls. After an insert it switches the form into update mode
''' on the new row, so later clicks edit that row. The km buttons fill the odometer fields, either
''' from the previous trip or by adding the distance driven to the departure reading.
''' </summary>
Public Class frmFahrten
    Dim MyFahrzeugID As Long
    Dim MyKennzeichen As String
    Dim MybUpdate As Boolean
    Dim MyFahrtenID As Long

    ''' <summary>
    ''' Filters the driver combo, is written to the FahrzeugID column on insert, and selects the
    ''' vehicle's last trip in cmdInputLastKM_Click.
    ''' </summary>
    Public Property FahrzeugID() As Long
        Get
            Return MyFahrzeugID
        End Get
        Set(ByVal value As Long)
            MyFahrzeugID = value
        End Set
    End Property

    ''' <summary>
    ''' Not shown in any control; it only reaches the Kennzeichen column through CheckValue on
    ''' insert and update.
    ''' </summary>
    Public Property Kennzeichen() As String
        Get
            Return MyKennzeichen
        End Get
        Set(ByVal value As String)
            MyKennzeichen = value
        End Set
    End Property

    ''' <summary>
    ''' ID of the Fahrtenbuch row that ShowFahrtDetails loads and the Update statement targets;
    ''' after an insert it is reassigned from NeueID.
    ''' </summary>
    Public Property FahrtenID() As Long
        Get
            Return MyFahrtenID
        End Get
        Set(ByVal value As Long)
            MyFahrtenID = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads, because Load and LoadDetailDaten read it to choose
    ''' between loading the row and clearing the fields; cmdSpeichern_Click sets it to True after an
    ''' insert.
    ''' </summary>
    Public Property bUpdate() As Boolean
        Get
            Return MybUpdate
        End Get
        Set(ByVal value As Boolean)
            MybUpdate = value
        End Set
    End Property

    Private Sub cmdRouteWählen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRouteWählen.Click

        ' Modal; this handler reads no result from the dialog itself.
        frmFahrstrecke.ShowDialog()

    End Sub

    Private Sub cmdAddKm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddKm.Click

        'Gefahrene Kilometer beim Abfahrtsstand addieren, dann beim Ankunftsstand anzeigen 21.06.2012
        Dim MySumGef As Double
        Dim MySumAbf As Double

        ' The Text-to-Double assignments use VB's implicit conversion, so text that is not a
        ' number throws here; the button is only enabled while both boxes hold text.
        MySumAbf = txtBeiAbfahrt.Text
        MySumGef = txtGefKM.Text

        ' Example: departure 12500 plus driven 340 gives 12840, which is written to the arrival
        ' box.
        MySumAbf = MySumGef + MySumAbf

        txtBeiAnkunft.Text = MySumAbf

    End Sub

    Private Sub frmFahrten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialisierung und Parameter setzen
        'OwnerDrawVariable setzen
        cmbFahrer.DrawMode = DrawMode.OwnerDrawVariable
        ' The owner-draw mode set above makes cmbFahrer_DrawItem paint every entry. cmdAddKm
        ' starts disabled until both km boxes hold text.
        cmdAddKm.Enabled = False

        'Detaildaten auffüllen
        LoadDetailDaten()

        'Bei Update die Felder füllen, wenn kein Update, die Felder leeren
        If bUpdate = True Then

            ' In update mode the last-km button is disabled, so only a new entry can pull the
            ' previous trip's reading into the departure field.
            cmdSpeichern.Text = "Aktualisieren"
            cmdInputLastKM.Enabled = False

        Else

            cmdSpeichern.Text = "Speichern"

            ' Clearing these boxes raises their TextChanged handlers, which keep cmdAddKm
            ' disabled.
            txtBeiAbfahrt.Text = ""
            txtBeiAnkunft.Text = ""
            txtBemerkungen.Text = ""
            txtBisFahrt.Text = ""
            txtGefKM.Text = ""
            txtVonFahrt.Text = ""

            cmdInputLastKM.Enabled = True

        End If

        'Formularbeschriftung
        BalTT.Title = MyNSLabels.GetItem(220, cSettings.SprachID)
        ' Captions come from MyNSLabels by numeric key for the current cSettings.SprachID.
        ' cmdSchliessen_Click clears these same four balloon texts.
        BalTT.SetBalloonText(cmdAddKm, MyNSLabels.GetItem(256, cSettings.SprachID))
        BalTT.SetBalloonText(cmdInputLastKM, MyNSLabels.GetItem(257, cSettings.SprachID))
        BalTT.SetBalloonText(cmdAnlassVerwalten, MyNSLabels.GetItem(258, cSettings.SprachID))
        BalTT.SetBalloonText(cmdRouteWählen, MyNSLabels.GetItem(274, cSettings.SprachID))

        Me.Text = MyNSLabels.GetItem(260, cSettings.SprachID)

        lblFahrer.Text = MyNSLabels.GetItem(261, cSettings.SprachID)
        lblArt.Text = MyNSLabels.GetItem(262, cSettings.SprachID)
        lblAnlass.Text = MyNSLabels.GetItem(263, cSettings.SprachID)
        lblAbfahrt.Text = MyNSLabels.GetItem(266, cSettings.SprachID)
        lblAnkunft.Text = MyNSLabels.GetItem(267, cSettings.SprachID)
        lblVon.Text = MyNSLabels.GetItem(268, cSettings.SprachID)
        lblBis.Text = MyNSLabels.GetItem(269, cSettings.SprachID)
        lblBeiAbfahrt.Text = MyNSLabels.GetItem(270, cSettings.SprachID)
        lblGefKm.Text = MyNSLabels.GetItem(271, cSettings.SprachID)
        lblAnkunftKm.Text = MyNSLabels.GetItem(272, cSettings.SprachID)
        lblBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)

        cmdRouteWählen.Text = MyNSLabels.GetItem(259, cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(12, cSettings.SprachID)

        pnlFahrdauer.CaptionText = MyNSLabels.GetItem(264, cSettings.SprachID)
        pnlFahrdistanz.CaptionText = MyNSLabels.GetItem(265, cSettings.SprachID)
        pnlKilometer.CaptionText = MyNSLabels.GetItem(239, cSettings.SprachID)

        'Panel wieder aktualisieren
        pnlFahrdauer.Refreshpanel()
        ' Refreshpanel runs after the CaptionText assignments above, so the panels show the new
        ' captions.
        pnlFahrdistanz.Refreshpanel()
        pnlKilometer.Refreshpanel()

    End Sub

    ''' <summary>
    ''' The combos are filled before ShowFahrtDetails sets their Text to the stored values. The
    ''' driver combo's items must be DataRowView rows with Vorname and Nachname columns, because the
    ''' DrawItem and SelectedIndexChanged handlers cast them that way.
    ''' </summary>
    Sub LoadDetailDaten()

        'Daten fürs Formular laden
        'Cobo´s füllen
        MainCLS.LoadFahrerCombo(FahrzeugID, cmbFahrer)
        MainCLS.LoadFahrtenArten(cmbFahrtart)
        MainCLS.LoadAnlässeCMB(cmbAnlass)

        'Bei Update die Felder laden
        If bUpdate = True Then

            ShowFahrtDetails()

        End If

    End Sub

    ''' <summary>
    ''' Loads one row by FahrtenID. If no row matches, the controls keep whatever they held. Each
    ''' column value is assigned straight to a control's Text, so the columns need values that
    ''' convert to strings.
    ''' </summary>
    Private Sub ShowFahrtDetails()

        Dim MySQL As String
        Dim MyRSDetails As ADODB.Recordset

        MyRSDetails = New ADODB.Recordset

        ' FahrtenID is a Long, so it goes into the statement as a bare number without quotes.
        MySQL = "Select * From Fahrtenbuch Where ID = " & FahrtenID

        MyRSDetails.Open(MySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        'Felder in Form aktualisieren
        If MyRSDetails.EOF = False Then

            cmbFahrer.Text = MyRSDetails.Fields("Fahrer").Value
            cmbFahrtart.Text = MyRSDetails.Fields("Art").Value
            cmbAnlass.Text = MyRSDetails.Fields("Anlass").Value
            dtpAbfahrt.Text = MyRSDetails.Fields("Abfahrt").Value
            dtpAnkunft.Text = MyRSDetails.Fields("Ankunft").Value
            txtBeiAbfahrt.Text = MyRSDetails.Fields("VonKm").Value
            txtBeiAnkunft.Text = MyRSDetails.Fields("TotalKm").Value
            txtGefKM.Text = MyRSDetails.Fields("GefKm").Value
            txtBemerkungen.Text = MyRSDetails.Fields("Bemerkungen").Value
            txtVonFahrt.Text = MyRSDetails.Fields("Von").Value
            txtBisFahrt.Text = MyRSDetails.Fields("Bis").Value

        End If

        MyRSDetails.Close()

    End Sub

    ''' <summary>
    ''' Paints each entry as two columns whose positions scale with the item width. Example: a width
    ''' of 240 draws Vorname at X=30 with width 60, and Nachname at X=80 with width 60. Integer
    ''' division results are rounded when assigned to the Rectangle.
    ''' </summary>
    Private Sub cmbFahrer_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles cmbFahrer.DrawItem

        'Kein Eintrag zum Zeichnen
        If e.Index < 0 Then Exit Sub

        ' Throws if the combo was bound to anything other than DataRowView items.
        Dim rowView As DataRowView = CType(cmbFahrer.Items(e.Index), DataRowView)

        Dim id As String = rowView.Item("id").ToString()
        Dim Vorname As String = rowView.Item("Vorname").ToString()
        Dim Nachname As String = rowView.Item("Nachname").ToString()

        Dim textRect As Rectangle = e.Bounds
        textRect.X = e.Bounds.Width / 8
        textRect.Width = textRect.Width / 4

        Using brush = New SolidBrush(Color.Black)
            e.Graphics.DrawString(Vorname, e.Font, brush, textRect)
        End Using

        textRect = e.Bounds
        textRect.X = e.Bounds.Width / 3
        textRect.Width = textRect.Width / 4

        Using brush = New SolidBrush(Color.Black)
            e.Graphics.DrawString(Nachname, e.Font, brush, textRect)
        End Using

    End Sub

    ''' <summary>
    ''' Replaces the combo text with "Vorname Nachname". That text is what Save writes to the Fahrer
    ''' column and what ShowFahrtDetails later puts back into the combo.
    ''' </summary>
    Private Sub cmbFahrer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFahrer.SelectedIndexChanged

        'Keine Auswahl vorhanden
        If cmbFahrer.SelectedIndex < 0 Then Exit Sub

        Dim rowView As DataRowView = CType(cmbFahrer.Items(cmbFahrer.SelectedIndex), DataRowView)

        Dim Vorname As String = rowView.Item("Vorname").ToString()
        Dim Nachname As String = rowView.Item("Nachname").ToString()

        If cmbFahrer.SelectedIndex > -1 Then

            cmbFahrer.Text = Vorname & " " & Nachname

        End If

    End Sub

    Private Sub cmdAnlassVerwalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnlassVerwalten.Click

        ' The occasions combo is reloaded after the dialog closes, so entries added or changed
        ' there appear at once.
        frmAnlassliste.ShowDialog()

        'Cobo´s füllen
        MainCLS.LoadAnlässeCMB(cmbAnlass)

    End Sub

    ''' <summary>
    ''' Clears the four balloon texts set in Load before the form closes.
    ''' </summary>
    Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click

        'Hint für Kilometerzählung schliessen
        BalTT.SetBalloonText(cmdAddKm, "")
        BalTT.SetBalloonText(cmdInputLastKM, "")
        BalTT.SetBalloonText(cmdAnlassVerwalten, "")
        BalTT.SetBalloonText(cmdRouteWählen, "")

        'Form schliessen
        Me.Close()

    End Sub

    ''' <summary>
    ''' Uses the same test as txtGefKM_TextChanged, so editing either box updates the button state.
    ''' </summary>
    Private Sub txtBeiAbfahrt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeiAbfahrt.TextChanged

        'Addieren, nur wenn etwas erfasst wurde 14.04.08
        If txtGefKM.Text <> "" And txtBeiAbfahrt.Text <> "" Then

            cmdAddKm.Enabled = True

        Else

            cmdAddKm.Enabled = False

        End If

    End Sub

    Private Sub txtGefKM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGefKM.TextChanged

        'Nur aktivieren, wenn etwas eingegeben wurde 15.04.08
        If txtGefKM.Text <> "" And txtBeiAbfahrt.Text <> "" Then

            cmdAddKm.Enabled = True

        Else

            cmdAddKm.Enabled = False

        End If

        'Prüfung auf nummerischen Wert 27.04.08
        'Leeren, wenn kein nummerischer Wert
        If IsNumeric(txtGefKM.Text) = False Then

            ' Non-numeric text is cleared as a whole. Example: typing "." first gives
            ' IsNumeric(".") = False, so the box empties. Setting Text to "" raises this handler
            ' again, which leaves the button disabled.
            txtGefKM.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Lets backspace, "." and digits through. Any other key shows a message, empties the whole box
    ''' and is suppressed.
    ''' </summary>
    Private Sub txtBeiAbfahrt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBeiAbfahrt.KeyPress

        'Nur Zahlen zulassen 27.04.08
        If e.KeyChar <> vbBack And e.KeyChar <> "." Then

            If IsNumeric(e.KeyChar) = False Then

                MsgBox("Bitte nur numerische Werte eingeben", vbInformation, "Falsche Eingabe")

                txtBeiAbfahrt.Text = ""
                e.Handled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same filter as for the departure box, but without clearing; txtGefKM_TextChanged empties the
    ''' box instead when its text is not numeric.
    ''' </summary>
    Private Sub txtGefKM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGefKM.KeyPress

        'Nur Zahlen zulassen 27.04.08
        If e.KeyChar <> vbBack And e.KeyChar <> "." Then

            If IsNumeric(e.KeyChar) = False Then

                MsgBox("Bitte nur numerische Werte eingeben", vbInformation, "Falsche Eingabe")
                e.Handled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Insert branch: Laufnummer is the current row count plus one, so 41 rows give 42. Text fields
    ''' have their apostrophes doubled by SqlText, and km values go through CheckValue. Datum and
    ''' Zeit record the moment of saving as "dd.MM.yyyy" and "HH:mm".
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click

        'Neuen Eintrag speichern, oder updaten 27.07.09
        Dim MySQL As String
        Dim MyLaufNummer As Long
        Dim MyRS As ADODB.Recordset
        Dim frmM As frmMain

        If bUpdate = False Then

            'Laufnummer ermitteln
            MySQL = "Select Count(ID)+1 As Zahl From Fahrtenbuch"
            MyRS = New ADODB.Recordset

            MyRS.Open(MySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            ' If the query returned no row, MyLaufNummer stays 0.
            If MyRS.EOF = False Then

                MyLaufNummer = MyRS.Fields("Zahl").Value

            End If

            MyRS.Close()
            MyRS = Nothing

            'Fahrtendaten speichern
            MySQL = "Insert Into Fahrtenbuch (FahrzeugID, Laufnummer, Abfahrt, Ankunft, Von, Bis, VonKM, TotalKM, GefKM, Fahrer, Kennzeichen, Art, Anlass, "
            MySQL = MySQL & "Bemerkungen, Datum, Zeit) Values (" & FahrzeugID & ", " & MyLaufNummer & ", '" & dtpAbfahrt.Text & "', '" & dtpAnkunft.Text & "',"
            MySQL = MySQL & "'" & SqlText(txtVonFahrt.Text) & "', '" & SqlText(txtBisFahrt.Text) & "', '" & CheckValue(txtBeiAbfahrt.Text) & "', '" & CheckValue(txtBeiAnkunft.Text) & "', '" & CheckValue(txtGefKM.Text) & "',"
            MySQL = MySQL & "'" & SqlText(cmbFahrer.Text) & "', '" & CheckValue(Kennzeichen) & "', '" & SqlText(cmbFahrtart.Text) & "', '" & SqlText(cmbAnlass.Text) & "', '" & SqlText(txtBemerkungen.Text) & "', "
            MySQL = MySQL & "'" & Date.Now.ToString("dd.MM.yyyy") & "', '" & Date.Now.ToString("HH:mm") & "')"

            ' If Execute throws, bUpdate, FahrtenID and the button caption below are left
            ' unchanged, so the form stays in new-entry mode.
            Conn.Execute(MySQL)

            ' From here on, further clicks take the Update branch, on the row just written.
            FahrtenID = NeueID("Fahrtenbuch")
            bUpdate = True
            cmdSpeichern.Text = "Aktualisieren"

            MsgBox("Der Fahrtenbucheintrag wurde gespeichert", vbInformation, "Hinweis")

        Else

            'Eintrag aktualisieren
            MySQL = "Update Fahrtenbuch Set Abfahrt = '" & dtpAbfahrt.Text & "', Ankunft = '" & dtpAnkunft.Text & "', Von = '" & SqlText(txtVonFahrt.Text) & "' "
            MySQL = MySQL & ", Bis = '" & SqlText(txtBisFahrt.Text) & "', VonKM = '" & CheckValue(txtBeiAbfahrt.Text) & "', TotalKM = '" & CheckValue(txtBeiAnkunft.Text) & "' "
            MySQL = MySQL & ", GefKM = '" & CheckValue(txtGefKM.Text) & "', Fahrer = '" & SqlText(cmbFahrer.Text) & "', Kennzeichen = '" & CheckValue(Kennzeichen) & "', Art = '" & SqlText(cmbFahrtart.Text) & "' "
            MySQL = MySQL & ", Anlass = '" & SqlText(cmbAnlass.Text) & "', Bemerkungen = '" & SqlText(txtBemerkungen.Text) & "' Where ID = " & FahrtenID

            ' The update leaves FahrzeugID, Laufnummer, Datum and Zeit as they were first written.
            Conn.Execute(MySQL)

            MsgBox("Der Fahrtenbucheintrag wurde aktualisiert", vbInformation, "Hinweis")

        End If

        'Fahrtenliste aktualisieren
        frmM = frmMain
        ' Runs after both branches, so the list on the main form reflects the insert or update.
        MainCLS.UpdateFahrtenbuch(frmM.LVFahrtenbuch)

    End Sub

    ''' <summary>
    ''' Takes TotalKM from this vehicle's row with the highest ID. If the vehicle has no trips, the
    ''' subquery yields Null, no row matches, and the departure box is left unchanged. Filling the
    ''' box raises its TextChanged handler, which may enable cmdAddKm.
    ''' </summary>
    Private Sub cmdInputLastKM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInputLastKM.Click

        'Den letzten Kilometerstand einfügen 27.07.09
        Dim MySQL As String
        Dim MyRSKM As ADODB.Recordset

        'TotalKM der jüngsten erfassten Fahrt dieses Fahrzeugs beim Abfahrtsstand einfügen
        MySQL = "Select TotalKM From Fahrtenbuch Where ID = (Select Max(F2.ID) From Fahrtenbuch As F2 Where F2.FahrzeugID = ?)"
        Dim cmd As ADODB.Command = NeuerBefehl(MySQL)
        ' The single "?" placeholder is bound to FahrzeugID as an integer parameter.
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, FahrzeugID)

        MyRSKM = cmd.Execute()

        If MyRSKM.EOF = False Then

            txtBeiAbfahrt.Text = MyRSKM.Fields("TotalKM").Value

        End If

        MyRSKM.Close()
        MyRSKM = Nothing

    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click

        ' Opens the help topic Fahrtenbuch.html for this form.
        HTMLHelp_frm_ShowTopic(Me, "Fahrtenbuch.html")

    End Sub

    ''' <summary>
    ''' Doubles apostrophes so the text stays inside the single-quoted SQL literal. Example: Bahnhof
    ''' 'Nord' becomes Bahnhof ''Nord''.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String

        'Hochkommas für SQL-Textwerte verdoppeln
        Return Replace(value, "'", "''")

    End Function
End Class

' Edits one tyre record of a vehicle, either adding a new row to the Reifen table or updating an
' existing one. The caller sets FahrzeugID, ReifenID and bUpdate before the form loads. Load then
' fills the lookup combos and blanks both date pickers, and in update mode reads the row chosen by
' ReifenID into the controls. The save button builds one INSERT or UPDATE statement from the
' control texts, runs it on the shared connection Conn and refreshes the tyre list on the main
' form. Throughout, a date picker showing the single-space text stands for an empty date, and key
' and text handlers keep the mileage and per-wheel boxes to numeric entry.
Imports System.Globalization

Public Class frmReifenDetails
    ''' <summary>
    ''' Vehicle the tyre belongs to; it is written only into the FahrzeugID column of a new row and
    ''' is never read back by this form.
    ''' </summary>
    Private MyFahrzeugID As Long
    Public Property FahrzeugID() As Long
        Get
            Return MyFahrzeugID
        End Get
        Set(ByVal value As Long)
            MyFahrzeugID = value
        End Set
    End Property
    Private MyKennzeichen As String
    ''' <summary>
    ''' False opens the form for a new row and True for the row in ReifenID. The caller sets it
    ''' before the form loads, and a successful insert switches it to True so that later clicks
    ''' update that row.
    ''' </summary>
    Private MybUpdate As Boolean
    Public Property bUpdate() As Boolean
        Get
            Return MybUpdate
        End Get
        Set(ByVal value As Boolean)
            MybUpdate = value
        End Set
    End Property

    ''' <summary>
    ''' Key of the Reifen row. ShowReifenDaten reads it in update mode and the update uses it as its
    ''' WHERE key; after an insert it takes the new row's ID from NeueID.
    ''' </summary>
    Private MyReifenID As Long
    Public Property ReifenID() As Long
        Get
            Return MyReifenID
        End Get
        Set(ByVal value As Long)
            MyReifenID = value
        End Set
    End Property

    Private MySaveClicked As Boolean
    Private Property SaveClicked() As Boolean
        Get
            Return MySaveClicked
        End Get
        Set(ByVal value As Boolean)
            MySaveClicked = value
        End Set
    End Property

    Private Sub frmReifenDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The pickers are blanked after FelderLeeren runs, using a custom format of one space with
        ' Checked off. The resulting text " " is the marker every other method tests for no date,
        ' so a picker with no stored date stays empty on screen and is left out when saving.
        FelderLeeren(Me)
        dtpEinbauDatum.Format = DateTimePickerFormat.Custom
        dtpEinbauDatum.CustomFormat = " "
        dtpEinbauDatum.Checked = False
        dtpAusbauDatum.Format = DateTimePickerFormat.Custom
        dtpAusbauDatum.CustomFormat = " "
        dtpAusbauDatum.Checked = False
        ' The first field takes the focus again, not the one the last record left it in.
        ActiveControl = dtpEinbauDatum

        ' The combos are filled before ShowReifenDaten sets their Text, so the stored manufacturer
        ' and storage location meet an already loaded list.
        LoadDetailDaten()

        ' In add mode every input is emptied here, including both the plain text and the rich text
        ' of the remarks box.
        If Not bUpdate Then
            cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID) 'Hinzufügen
            txtBemerkungen.Text = ""
            txtBemerkungen.RTBText = ""
            txtBezeichnung.Text = ""
            txtHintenLinks.Text = ""
            txtHintenRechts.Text = ""

            txtKmStandAusbau.Text = ""
            txtKmStandEinbau.Text = ""
            txtLaufleistung.Text = ""
            txtLieferant.Text = ""
            txtVorneLinks.Text = ""
            txtVorneRechts.Text = ""

            cmbHersteller.Text = ""
            cmbLagerort.Text = ""
            cmbReifenBreite.Text = ""
            cmbReifenHöhe.Text = ""
            cmbReifentyp.Text = ""
            cmbReifenZoll.Text = ""
            cmbZustand.Text = ""

        Else    'Update
            cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
            ' Update mode reads the stored row into the controls, and the pickers that get a date
            ' receive the visible format there.
            ShowReifenDaten()
        End If

        ' Runs after the data is shown, so the record stays visible even when the licence check
        ' disables saving.
        CheckEdition()
        ' Multilanguage
        Me.Text = MyNSLabels.GetItem(299, cSettings.SprachID)
        lblEingebaut.Text = MyNSLabels.GetItem(464, cSettings.SprachID)
        lblAusgebaut.Text = MyNSLabels.GetItem(465, cSettings.SprachID)
        lblDatum.Text = MyNSLabels.GetItem(300, cSettings.SprachID)
        lblAusbauDatum.Text = MyNSLabels.GetItem(318, cSettings.SprachID)
        lblHersteller.Text = MyNSLabels.GetItem(301, cSettings.SprachID)
        lblBezeichnung.Text = MyNSLabels.GetItem(302, cSettings.SprachID)
        lblLieferant.Text = MyNSLabels.GetItem(303, cSettings.SprachID)
        lblReifentyp.Text = MyNSLabels.GetItem(304, cSettings.SprachID)
        lblReifenBreite.Text = MyNSLabels.GetItem(305, cSettings.SprachID)
        lblReifenHöhe.Text = MyNSLabels.GetItem(306, cSettings.SprachID)
        lblReifenZoll.Text = MyNSLabels.GetItem(307, cSettings.SprachID)
        lblLagerort.Text = MyNSLabels.GetItem(308, cSettings.SprachID)
        lblAlterZustand.Text = MyNSLabels.GetItem(309, cSettings.SprachID)
        lblKmStandEinbau.Text = MyNSLabels.GetItem(310, cSettings.SprachID)
        lblKmStandAusbau.Text = MyNSLabels.GetItem(311, cSettings.SprachID)
        lblLaufleistung.Text = MyNSLabels.GetItem(312, cSettings.SprachID)
        lblProfil.Text = MyNSLabels.GetItem(313, cSettings.SprachID)
        lblVorneLinks.Text = MyNSLabels.GetItem(314, cSettings.SprachID)
        lblVorneRechts.Text = MyNSLabels.GetItem(315, cSettings.SprachID)
        lblHintenLinks.Text = MyNSLabels.GetItem(316, cSettings.SprachID)
        lblHintenRechts.Text = MyNSLabels.GetItem(317, cSettings.SprachID)
        lblBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)

        ' Balloon tips explain the two buttons that open the manufacturer list and the
        ' storage-location list.
        BallTT.Title = MyNSLabels.GetItem(220, cSettings.SprachID)
        BallTT.SetBalloonText(cmdReifenHerstellerVerwalten, MyNSLabels.GetItem(319, cSettings.SprachID))
        BallTT.SetBalloonText(cmdReifenLagerorteVerwaltung, MyNSLabels.GetItem(320, cSettings.SprachID))
        ' The save label is set once more from bUpdate, so it matches the mode whichever label the
        ' branch above set.
        cmdSpeichern.Text = MyNSLabels.GetItem(If(bUpdate, 250, 251), cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(321, cSettings.SprachID)
    End Sub

    ''' <summary>
    ''' Only a blank picker is changed; one that already shows a date keeps that date when it is
    ''' entered again.
    ''' </summary>
    Private Sub dtpEinbauDatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEinbauDatum.GotFocus
        ' A blank picker (Text " ", set in Load) gets today's date and switches to the visible
        ' dd.MM.yyyy format.
        If dtpEinbauDatum.Text = " " Then
            dtpEinbauDatum.CustomFormat = "dd.MM.yyyy"
            dtpEinbauDatum.Checked = True
            dtpEinbauDatum.Value = DateTime.Now.ToString("dd.MM.yyyy")
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the removal date: it stays blank, and so out of the saved row, until its
    ''' picker is entered or changed.
    ''' </summary>
    Private Sub dtpAusbauDatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpAusbauDatum.GotFocus
        If dtpAusbauDatum.Text = " " Then
            dtpAusbauDatum.CustomFormat = "dd.MM.yyyy"
            dtpAusbauDatum.Checked = True
            dtpAusbauDatum.Value = DateTime.Now.ToString("dd.MM.yyyy")
        End If
    End Sub

    ''' <summary>
    ''' Decides whether saving is allowed, from the licence data that clsMain.CheckLizenzEdition
    ''' returns; it is queried anew for each test. When Zahlung equals 1, only the edition text
    ''' "Standard" disables the save button and shows a two-line notice, while Professional,
    ''' Enterprise, Full and any other text leave the button enabled. For any other Zahlung value, a
    ''' Testzeit of zero or below disables saving without a message.
    ''' </summary>
    Private Sub CheckEdition()
        Dim Main As New clsMain
        Dim ErrTxt As String
        Dim ErrCaption As String

        If Main.CheckLizenzEdition().Zahlung = 1 Then
            Select Case Main.CheckLizenzEdition.Edition
                Case "Standard"
                    cmdSpeichern.Enabled = False
                    ErrTxt = MyNSLabels.GetItem(322, cSettings.SprachID)
                    Dim ErrTxt1 = MyNSLabels.GetItem(323, cSettings.SprachID)
                    ErrCaption = MyNSLabels.GetItem(324, cSettings.SprachID)
                    MsgBox(ErrTxt & vbNewLine & ErrTxt1, MsgBoxStyle.Information, ErrCaption)
                Case "Professional"
                Case "Enterprise"
                Case "Full"
            End Select
        Else
            If Main.CheckLizenzEdition().Testzeit <= 0 Then
                cmdSpeichern.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the manufacturer list as a modal dialog on its default form instance; this form waits
    ''' until the dialog closes.
    ''' </summary>
    Private Sub cmdReifenHerstellerVerwalten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReifenHerstellerVerwalten.Click
        Dim fReifenHersteller As frmReifenHersteller = frmReifenHersteller
        fReifenHersteller.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refills the manufacturer and storage-location combos through MainCLS; Load calls it before
    ''' the record is shown.
    ''' </summary>
    Public Sub LoadDetailDaten()
        Call MainCLS.Load_CMB_Reifenhersteller(cmbHersteller)
        Call MainCLS.Load_CMB_ReifenLagerorte(cmbLagerort)
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Call Me.Close()
    End Sub

    Private Sub dtpEinbauDatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEinbauDatum.ValueChanged
        ' A date picked in the blank picker is shown, and so saved.
        If dtpEinbauDatum.Text = " " Then
            dtpEinbauDatum.CustomFormat = "dd.MM.yyyy"
            dtpEinbauDatum.Checked = True
        End If
    End Sub

    Private Sub dtpAusbauDatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpAusbauDatum.ValueChanged
        If dtpAusbauDatum.Text = " " Then
            dtpAusbauDatum.CustomFormat = "dd.MM.yyyy"
            dtpAusbauDatum.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the single row whose ID equals ReifenID and copies it into the controls. If no row
    ''' matches, EOF is true at once and the controls keep the state Load gave them. EinbauAm is set
    ''' without a null test, whereas AusbauAm, the mileages and the four per-wheel values are
    ''' written only when they are not DBNull. A null removal date therefore leaves its picker on
    ''' the blank marker, which also keeps AusbauAm out of a later update.
    ''' </summary>
    Private Sub ShowReifenDaten()
        Dim rs As ADODB.Recordset
        Dim strSQL As String

        strSQL = "Select * from Reifen Where ID = " & ReifenID

        rs = New ADODB.Recordset
        ' Opens a static cursor on the shared connection Conn; the recordset is closed at the end,
        ' so each call opens its own.
        rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not rs.EOF Then
            chkEingebaut.Checked = rs.Fields("Eingebaut").Value
            chkAusgebaut.Checked = rs.Fields("Ausgebaut").Value

            dtpEinbauDatum.CustomFormat = "dd.MM.yyyy"
            dtpEinbauDatum.Value = rs.Fields("EinbauAm").Value
            dtpEinbauDatum.Checked = True

            If Not rs.Fields("AusbauAm").Value Is DBNull.Value Then
                dtpAusbauDatum.CustomFormat = "dd.MM.yyyy"
                dtpAusbauDatum.Value = rs.Fields("AusbauAm").Value
                dtpAusbauDatum.Checked = True
            End If

            cmbHersteller.Text = rs.Fields("Hersteller").Value
            txtBezeichnung.Text = rs.Fields("Bezeichnung").Value
            txtLieferant.Text = rs.Fields("Lieferant").Value
            cmbReifentyp.Text = rs.Fields("ReifenTyp").Value
            cmbLagerort.Text = rs.Fields("Lagerort").Value
            cmbReifenBreite.Text = FeldText(rs.Fields("Breite").Value)
            cmbReifenHöhe.Text = FeldText(rs.Fields("Höhe").Value)
            cmbReifenZoll.Text = FeldText(rs.Fields("Zoll").Value)
            cmbZustand.Text = rs.Fields("Alter").Value

            If Not rs.Fields("kmstandeinbau").Value Is DBNull.Value Then
                txtKmStandEinbau.Text = rs.Fields("KmStandEinbau").Value
            End If

            If Not rs.Fields("kmstandAusbau").Value Is DBNull.Value Then
                txtKmStandAusbau.Text = rs.Fields("KmStandAusbau").Value
            End If

            If Not rs.Fields("Laufleistung").Value Is DBNull.Value Then
                txtLaufleistung.Text = rs.Fields("Laufleistung").Value
            End If

            If Not rs.Fields("DimVL").Value Is DBNull.Value Then
                txtVorneLinks.Text = rs.Fields("DimVL").Value
            End If

            If Not rs.Fields("DimVR").Value Is DBNull.Value Then
                txtVorneRechts.Text = rs.Fields("DimVR").Value
            End If

            If Not rs.Fields("DimHL").Value Is DBNull.Value Then
                txtHintenLinks.Text = rs.Fields("DimHL").Value
            End If

            If Not rs.Fields("DimHR").Value Is DBNull.Value Then
                txtHintenRechts.Text = rs.Fields("DimHR").Value
            End If

            txtBemerkungen.RTBText = rs.Fields("Bemerkungen").Value
        End If

        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Builds one SQL statement from the control texts and runs it on Conn, with bUpdate choosing
    ''' INSERT or UPDATE. Any exception from building or running it is shown in an error box. In
    ''' that case bUpdate and ReifenID stay as they were, since both change only after Execute
    ''' returns, so a failed insert is tried again as an insert.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim strSQL As String
        Dim fMain As frmMain

        Try
            If Not bUpdate Then 'Add  Reifen
                ' The removal-date column is added only when its picker is not blank, which is the
                ' same IIf test that adds its value below. This keeps the column list and the
                ' value list aligned.
                strSQL = "Insert Into Reifen (FahrzeugID, EinbauAm, "
                strSQL &= "" & IIf(dtpAusbauDatum.Text = " ", "", "AusbauAm, ") & ""
                strSQL &= "Hersteller, Bezeichnung, Lieferant, Reifentyp, Breite, Höhe, Zoll, "
                strSQL &= "[Alter], Lagerort, "
                strSQL &= "" & CheckFieldValue(True, "Laufleistung,", txtLaufleistung) & " "
                strSQL &= "" & CheckFieldValue(True, "KmStandEinbau, ", txtKmStandEinbau) & " "
                strSQL &= "" & CheckFieldValue(True, "KmStandAusbau, ", txtKmStandAusbau) & " "
                strSQL &= "" & CheckFieldValue(True, "DimVL, ", txtVorneLinks) & " "
                strSQL &= "" & CheckFieldValue(True, "DimVR, ", txtVorneRechts) & " "
                strSQL &= "" & CheckFieldValue(True, "DimHL, ", txtHintenLinks) & " "
                strSQL &= "" & CheckFieldValue(True, "DimHR, ", txtHintenRechts) & " "
                strSQL &= "Bemerkungen, PlainBemerkungen, Eingebaut, Ausgebaut) Values ("

                ' Dates are written as the picker's displayed dd.MM.yyyy text inside quotes, not
                ' as a date value.
                strSQL &= "" & FahrzeugID & ", '" & dtpEinbauDatum.Text & "', "
                strSQL &= "" & IIf(dtpAusbauDatum.Text = " ", "", "'" & dtpAusbauDatum.Text & "', ") & ""
                strSQL &= "'" & SqlText(cmbHersteller.Text) & "', "
                strSQL &= "'" & SqlText(txtBezeichnung.Text) & "', "
                strSQL &= "'" & SqlText(txtLieferant.Text) & "', "
                strSQL &= "'" & SqlText(cmbReifentyp.Text) & "', "
                ' Width, height and rim size go through SqlNumber, so unparsable text becomes an
                ' unquoted Null.
                strSQL &= "" & SqlNumber(cmbReifenBreite.Text) & ", "
                strSQL &= "" & SqlNumber(cmbReifenHöhe.Text) & ", "
                strSQL &= "" & SqlNumber(cmbReifenZoll.Text) & ", "
                strSQL &= "'" & SqlText(cmbZustand.Text) & "', "
                strSQL &= "'" & SqlText(cmbLagerort.Text) & "', "
                strSQL &= "" & CheckValue(CheckFieldValue(False, "", txtLaufleistung)) & ""
                strSQL &= "" & CheckValue(CheckFieldValue(False, "", txtKmStandEinbau)) & ""
                strSQL &= "" & CheckValue(CheckFieldValue(False, "", txtKmStandAusbau)) & ""
                strSQL &= "" & CheckFieldValue(False, "", txtVorneLinks) & ""
                strSQL &= "" & CheckFieldValue(False, "", txtVorneRechts) & ""
                strSQL &= "" & CheckFieldValue(False, "", txtHintenLinks) & ""
                strSQL &= "" & CheckFieldValue(False, "", txtHintenRechts)
                strSQL &= "'" & SqlText(txtBemerkungen.RTBText) & "', "
                strSQL &= "'" & SqlText(txtBemerkungen.Text) & "',"
                ' The checkboxes' Boolean values are joined into the statement as their text, True
                ' or False.
                strSQL &= "" & chkEingebaut.Checked & ", "
                strSQL &= "" & chkAusgebaut.Checked & ") "

                Conn.Execute(strSQL)
                ' From here on the button runs the update branch, on the row just written, and shows
                ' the update label.
                ReifenID = NeueID("Reifen")
                bUpdate = True
                cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID) 'Aktualisieren
                Dim strTxt = MyNSLabels.GetItem(325, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(220, cSettings.SprachID)
                MsgBox(strTxt, MsgBoxStyle.Information, strCaption)
            Else    'Update Reifen
                ' The update assigns columns by name. AusbauAm is assigned only when its picker is
                ' not blank, so a blank picker keeps whatever removal date the row already holds.
                strSQL = "Update Reifen Set EinbauAm = '" & dtpEinbauDatum.Text & "', "
                strSQL &= "" & IIf(dtpAusbauDatum.Text = " ", "", " AusbauAm = '" & dtpAusbauDatum.Text & "', ") & ""
                strSQL &= "Hersteller = '" & SqlText(cmbHersteller.Text) & "', "
                strSQL &= "Bezeichnung = '" & SqlText(txtBezeichnung.Text) & "', "
                strSQL &= "Lieferant = '" & SqlText(txtLieferant.Text) & "', "
                strSQL &= "Reifentyp = '" & SqlText(cmbReifentyp.Text) & "', "
                strSQL &= "Breite = " & SqlNumber(cmbReifenBreite.Text) & ", "
                strSQL &= "Höhe = " & SqlNumber(cmbReifenHöhe.Text) & ", "
                strSQL &= "Zoll = " & SqlNumber(cmbReifenZoll.Text) & ", "
                strSQL &= "[Alter] = '" & SqlText(cmbZustand.Text) & "', "
                strSQL &= "Lagerort = '" & SqlText(cmbLagerort.Text) & "', "
                ' IfFieldIsNull adds the column name and equals sign only when the box has text.
                ' For example, it gives "Laufleistung = " for 42000 and nothing at all for an
                ' empty box.
                strSQL &= "" & IfFieldIsNull("Laufleistung = ", txtLaufleistung) & "" & CheckValue(CheckFieldValue(False, "", txtLaufleistung)) & " "
                strSQL &= "" & IfFieldIsNull("KmStandEinbau = ", txtKmStandEinbau) & "" & CheckValue(CheckFieldValue(False, "", txtKmStandEinbau)) & " "
                strSQL &= "" & IfFieldIsNull("KmStandAusbau = ", txtKmStandAusbau) & "" & CheckValue(CheckFieldValue(False, "", txtKmStandAusbau)) & " "
                strSQL &= "" & IfFieldIsNull("DimVL = ", txtVorneLinks) & "" & CheckFieldValue(False, "", txtVorneLinks) & " "
                strSQL &= "" & IfFieldIsNull("DimVR = ", txtVorneRechts) & "" & CheckFieldValue(False, "", txtVorneRechts) & " "
                strSQL &= "" & IfFieldIsNull("DimHL = ", txtHintenLinks) & "" & CheckFieldValue(False, "", txtHintenLinks) & " "
                strSQL &= "" & IfFieldIsNull("DimHR = ", txtHintenRechts) & "" & CheckFieldValue(False, "", txtHintenRechts) & " "
                strSQL &= "Bemerkungen = '" & SqlText(txtBemerkungen.RTBText) & "', "
                strSQL &= "PlainBemerkungen = '" & SqlText(txtBemerkungen.Text) & "', Eingebaut = " & GetCheckboxValue(chkEingebaut) & ", "
                strSQL &= "Ausgebaut = " & GetCheckboxValue(chkAusgebaut) & " "
                ' ReifenID limits the update to the row shown; it comes either from the caller or
                ' from a preceding insert.
                strSQL &= "Where ID = " & ReifenID

                Conn.Execute(strSQL)
                MsgBox("Reifendaten sind aktualisiert", MsgBoxStyle.Information, "Hinweis")
            End If

            ' Both branches end by refreshing the tyre list on the main form's default instance,
            ' so that list shows the saved values.
            fMain = frmMain
            Call MainCLS.ShowReifen(fMain.lvReifen)

        Catch ex As Exception
            Dim strCaption = MyNSLabels.GetItem(226, cSettings.SprachID)
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text stays inside one SQL string literal; for example, it's
    ''' becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Parses with the invariant culture and NumberStyles.Float, which allows a dot as decimal
    ''' point, a sign, an exponent and surrounding spaces, but no thousands separator. For example,
    ''' " 205 " gives 205 and 17.5 gives 17.5, while 17,5, letters or an empty string fail and
    ''' return the bare keyword Null, written without quotes.
    ''' </summary>
    Private Function SqlNumber(ByVal Value As String) As String
        Dim dblValue As Double
        If Double.TryParse(Value, NumberStyles.Float, CultureInfo.InvariantCulture, dblValue) Then
            Return dblValue.ToString(CultureInfo.InvariantCulture)
        End If
        Return "Null"
    End Function

    ''' <summary>
    ''' Returns Fieldname when the box holds any text. For an empty box the function value is never
    ''' assigned and stays Nothing, which the &amp; operator joins as an empty string.
    ''' </summary>
    Private Function IfFieldIsNull(ByVal Fieldname As String, ByVal Fld As TextBox) As String
        If Not Fld.Text = "" Then
            IfFieldIsNull = Fieldname
        End If
    End Function

    ''' <summary>
    ''' Any text that IsNumeric rejects clears the whole box. This also covers pasted text, which
    ''' the key filter never sees; for example, pasting 12a leaves the box empty.
    ''' </summary>
    Private Sub txtKmStandEinbau_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKmStandEinbau.TextChanged
        If Not IsNumeric(txtKmStandEinbau.Text) Then
            txtKmStandEinbau.Text = ""
        End If
    End Sub

    Private Sub txtKmStandEinbau_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKmStandEinbau.KeyPress
        ' Backspace and the dot pass without a message. Any other non-digit shows a notice and is
        ' dropped, so the entry stays as it was.
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                ' Setting Handled keeps the rejected character out of the box, so no text change
                ' follows from it.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the install-mileage box; the handlers for the run distance and the four
    ''' per-wheel boxes repeat it unchanged.
    ''' </summary>
    Private Sub txtKmStandAusbau_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKmStandAusbau.KeyPress
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears non-numeric text in the same way as the install-mileage box; the run distance and the
    ''' four per-wheel boxes below do the same.
    ''' </summary>
    Private Sub txtKmStandAusbau_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKmStandAusbau.TextChanged
        If Not IsNumeric(txtKmStandAusbau.Text) Then
            txtKmStandAusbau.Text = ""
        End If
    End Sub

    Private Sub txtLaufleistung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLaufleistung.TextChanged
        If Not IsNumeric(txtLaufleistung.Text) Then
            txtLaufleistung.Text = ""
        End If
    End Sub

    Private Sub txtLaufleistung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLaufleistung.KeyPress
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtVorneLinks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVorneLinks.KeyPress
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtVorneRechts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVorneRechts.KeyPress
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtHintenLinks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHintenLinks.KeyPress
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtHintenRechts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHintenRechts.KeyPress
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                Dim strNumbers = MyNSLabels.GetItem(189, cSettings.SprachID)
                Dim strCaption = MyNSLabels.GetItem(255, cSettings.SprachID)
                MsgBox(strNumbers, MsgBoxStyle.Information, strCaption)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A rejected per-wheel entry ends as an empty box, which IfFieldIsNull then treats as having
    ''' no column to assign.
    ''' </summary>
    Private Sub txtVorneLinks_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVorneLinks.TextChanged
        If Not IsNumeric(txtVorneLinks.Text) Then
            txtVorneLinks.Text = ""
        End If
    End Sub

    Private Sub txtVorneRechts_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVorneRechts.TextChanged
        If Not IsNumeric(txtVorneRechts.Text) Then
            txtVorneRechts.Text = ""
        End If
    End Sub

    Private Sub txtHintenLinks_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHintenLinks.TextChanged
        If Not IsNumeric(txtHintenLinks.Text) Then
            txtHintenLinks.Text = ""
        End If
    End Sub

    Private Sub txtHintenRechts_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHintenRechts.TextChanged
        If Not IsNumeric(txtHintenRechts.Text) Then
            txtHintenRechts.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens the storage-location list modally on its default form instance, in the same way as the
    ''' manufacturer button.
    ''' </summary>
    Private Sub cmdReifenLagerorteVerwaltung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReifenLagerorteVerwaltung.Click
        Dim fReifenLagerorte As frmReifenLagerorte = frmReifenLagerorte
        fReifenLagerorte.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the help topic Reifen.html for this form through HTMLHelp_frm_ShowTopic.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Call HTMLHelp_frm_ShowTopic(Me, "Reifen.html")
    End Sub

End Class

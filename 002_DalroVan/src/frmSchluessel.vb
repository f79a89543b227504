''' <summary>
''' Inserts or updates one row of the Schlüssel table for a vehicle. Before the form loads, the
''' caller sets FahrzeugID, bUpdate and, for an update, SchlüsselID. Load blanks the fields, fills
''' the driver combo, reads the existing row when bUpdate is True, and may block saving depending on
''' the license edition. An empty optional date is a picker with a single-space custom format over
''' 30.12.1899, and the save path tests that blank Text to leave the date's column out. Saving runs
''' a positional-parameter INSERT or UPDATE, turns an inserted row into update mode, and refreshes
''' the list on frmMain.
''' </summary>
Public Class frmSchlüssel

    Private MyFahrzeugID As Long
    Private MyKennzeichen As String
    Private MybUpdate As Boolean
    Private MySchlüsselID As Long
    Private MySaveClicked As Boolean

    ''' <summary>
    ''' Vehicle whose drivers fill the combo; an insert writes it into the FahrzeugID column.
    ''' </summary>
    Public Property FahrzeugID() As Long
        Get
            FahrzeugID = MyFahrzeugID
        End Get
        Set(ByVal Value As Long)
            MyFahrzeugID = Value
        End Set
    End Property
    Public Property Kennzeichen() As String
        Get
            Kennzeichen = MyKennzeichen
        End Get
        Set(ByVal Value As String)
            MyKennzeichen = Value
        End Set
    End Property
    ''' <summary>
    ''' False makes a save insert a new row, and True updates the row with SchlüsselID. A successful
    ''' insert sets it to True, so a second click on the save button updates instead of inserting
    ''' again.
    ''' </summary>
    Public Property bUpdate() As Boolean
        Get
            bUpdate = MybUpdate
        End Get
        Set(ByVal Value As Boolean)
            MybUpdate = Value
        End Set
    End Property
    ''' <summary>
    ''' Key of the row read on load and updated on save when bUpdate is True; after an insert it is
    ''' refilled from Max(ID).
    ''' </summary>
    Public Property SchlüsselID() As Long
        Get
            SchlüsselID = MySchlüsselID
        End Get
        Set(ByVal Value As Long)
            MySchlüsselID = Value
        End Set
    End Property
    Private Property SaveClicked() As Boolean
        Get
            SaveClicked = MySaveClicked
        End Get
        Set(ByVal Value As Boolean)
            MySaveClicked = Value
        End Set
    End Property


    Private Sub frmSchlüssel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FelderLeeren(Me)
        ' FelderLeeren also blanks the count's box; a new key counts 1, as in the Designer.
        txtAnzahl.Text = "1"
        SaveClicked = False
        ' Owner drawing hands the painting of each list entry to cmbFahrer_DrawItem.
        Me.cmbFahrer.DrawMode = DrawMode.OwnerDrawVariable
        ' The button caption follows the mode: label 251 for a new row, label 250 for an existing
        ' one.
        If bUpdate = False Then
            Me.cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)  '"Speichern"
        Else
            Me.cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)  '"Ändern"
        End If
        ' A custom format of one space hides the date, so the picker's Text becomes " ". The 1899
        ' value is the sentinel that the GotFocus handlers test. All three optional pickers are
        ' reset this way before any data is read.
        dtpRückgabeAm.Format = DateTimePickerFormat.Custom
        dtpRückgabeAm.CustomFormat = " "
        dtpRückgabeAm.Value = #12/30/1899#
        dtpRückgabeAm.Checked = False

        ' DateTimePicker
        dtpVerlorenAm.Format = DateTimePickerFormat.Custom
        dtpVerlorenAm.CustomFormat = " "
        dtpVerlorenAm.Value = #12/30/1899#
        dtpVerlorenAm.Checked = False

        dtpNeuerSchlüsselAm.Format = DateTimePickerFormat.Custom
        dtpNeuerSchlüsselAm.CustomFormat = " "
        dtpNeuerSchlüsselAm.Value = #12/30/1899#
        dtpNeuerSchlüsselAm.Checked = False
        ' The first field takes the focus again, not the one the last record left it in.
        ActiveControl = cmbFahrer
        ' Runs after the pickers are reset, so only the non-null dates of an existing row replace
        ' the blank state.
        Call LoadDetailDaten()
        ' May disable cmdSpeichern; the loaded data stays visible either way.
        CheckEdition()

        ' Beschriftungen neu laden
        Me.Text = MyNSLabels.GetItem(370, cSettings.SprachID)  ' Schlüssel
        Me.pnlSchlüsseldaten.CaptionText = MyNSLabels.GetItem(371, cSettings.SprachID)  ' Schlüssel-Basisdaten
        Me.pnlSchlüsselVerlust.CaptionText = MyNSLabels.GetItem(372, cSettings.SprachID)
        Me.pnlSchlüsseldaten.Refreshpanel()
        Me.pnlSchlüsselVerlust.Refreshpanel()

        ' Labels Schlüssel-Basisdaten
        Me.lblBemerkungen.Text = MyNSLabels.GetItem(373, cSettings.SprachID)
        Me.lblFahrer.Text = MyNSLabels.GetItem(261, cSettings.SprachID)
        Me.lblSchlüsselAnzahl.Text = MyNSLabels.GetItem(374, cSettings.SprachID)
        Me.lblSchlüsselAusgabeAm.Text = MyNSLabels.GetItem(375, cSettings.SprachID)
        Me.lblSchlüsselRückgabeAm.Text = MyNSLabels.GetItem(376, cSettings.SprachID)

        ' Label (Checkbox) Schlüsselverlust
        Me.lblSchlVerloren.Text = MyNSLabels.GetItem(377, cSettings.SprachID)
        Me.lblNeuerSchlüssel.Text = MyNSLabels.GetItem(378, cSettings.SprachID)

        Me.cmdSchliessen.Text = MyNSLabels.GetItem(321, cSettings.SprachID)
    End Sub

    ''' <summary>
    ''' A paid license of the Standard edition disables saving and shows a message built from labels
    ''' 379, 323 and 324. The Professional, Enterprise and Full editions change nothing. An unpaid
    ''' license disables saving only once Testzeit has reached zero or less.
    ''' </summary>
    Private Sub CheckEdition()
        Dim MyMain As New clsMain

        If MyMain.CheckLizenzEdition.Zahlung = 1 Then                    ' Vollversion mit Zahlung
            Select Case MyMain.CheckLizenzEdition.Edition
                Case "Standard"
                    cmdSpeichern.Enabled = False
                    Dim strText As String = MyNSLabels.GetItem(379, cSettings.SprachID) ' Nur in der Vollversion vorhanden!
                    Dim strText1 As String = MyNSLabels.GetItem(323, cSettings.SprachID)
                    Dim strTiT As String = MyNSLabels.GetItem(324, cSettings.SprachID)
                    MsgBox(strText & vbNewLine & strText1, MsgBoxStyle.Information, strTiT)
                Case "Professional"
                Case "Enterprise"
                Case "Full"
            End Select
        Else                    ' Testversion oder Abgelaufen
            If MyMain.CheckLizenzEdition.Testzeit <= 0 Then
                cmdSpeichern.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' The combo is filled for the vehicle first, so the Fahrer text set by ShowSchlüsselDetails
    ''' lands in a populated list.
    ''' </summary>
    Private Sub LoadDetailDaten()
        Call MainCLS.LoadFahrerCombo(Me.FahrzeugID, Me.cmbFahrer)
        If bUpdate = True Then
            Call ShowSchlüsselDetails()
        End If
    End Sub

    ''' <summary>
    ''' Reads the row whose ID equals SchlüsselID into the controls. If no row matches, every
    ''' control keeps the state Load gave it.
    ''' </summary>
    Private Sub ShowSchlüsselDetails()
        Dim rs As ADODB.Recordset
        Dim strSQL As String

        rs = New ADODB.Recordset
        strSQL = "Select * From SChlüssel Where ID = " & SchlüsselID
        rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            Me.cmbFahrer.Text = rs.Fields.Item("Fahrer").Value
            Me.txtAnzahl.Value = rs.Fields.Item("Anzahl").Value
            Me.txtNr.Text = rs.Fields.Item("Nr").Value
            Me.dtpAbgabeAm.Value = rs.Fields.Item("AbgabeAm").Value
            Me.chkbVerloren.Checked = rs.Fields.Item("Verloren").Value
            Me.chkNeuerSchlüssel.Checked = rs.Fields.Item("NeuerSchlüssel").Value
            Dim dat As Date
            ' A null date leaves its picker blank at the 1899 sentinel. A value switches the
            ' picker to a visible format and shows the stored date and time.
            If rs.Fields.Item("RückgabeAm").Value Is System.DBNull.Value = False Then
                dtpRückgabeAm.CustomFormat = "dd.MM.yyyy HH:mm"
                dtpRückgabeAm.Value = rs.Fields.Item("RückgabeAm").Value
            End If
            If rs.Fields.Item("VerlorenAm").Value Is System.DBNull.Value = False Then
                dat = rs.Fields.Item("VerlorenAm").Value
                dtpVerlorenAm.CustomFormat = "dd.MM.yyyy HH:mm"
                dtpVerlorenAm.Checked = True
                dtpVerlorenAm.Value = rs.Fields.Item("VerlorenAm").Value
            End If
            If rs.Fields.Item("ErhaltenAm").Value Is System.DBNull.Value = False Then
                dat = rs.Fields.Item("ErhaltenAm").Value
                dtpNeuerSchlüsselAm.CustomFormat = "dd.MM.yyyy HH:mm"
                dtpNeuerSchlüsselAm.Checked = True
                dtpNeuerSchlüsselAm.Value = rs.Fields.Item("ErhaltenAm").Value
            End If
            Me.txtBemerkungen.Text = rs.Fields.Item("Bemerkungen").Value
        End If
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The SQL text and the parameter list are built side by side, because ADODB binds the "?"
    ''' placeholders by position. Every optional date column appears in both, or in neither, under
    ''' the same picker test.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim strSQL As String
        Dim rs As ADODB.Recordset
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        If bUpdate = False Then
            strSQL = "Insert into Schlüssel (FahrzeugID, Fahrer, Anzahl, Nr, AbgabeAm, "
            ' A picker whose Text is still " " leaves its column out, so that column is not set by
            ' the insert. For example, with only VerlorenAm filled, the statement has 8
            ' placeholders.
            strSQL &= "" & IIf(dtpRückgabeAm.Text = " ", "", "RückgabeAm, ")
            strSQL &= "Verloren, NeuerSchlüssel, "
            strSQL &= "" & IIf(dtpVerlorenAm.Text = " ", "", "VerlorenAm, ")
            strSQL &= "" & IIf(dtpNeuerSchlüsselAm.Text = " ", "", "ErhaltenAm, ")
            strSQL &= "Bemerkungen) Values (?, ?, ?, ?, "
            strSQL &= "?, "
            strSQL &= "" & IIf(dtpRückgabeAm.Text = " ", "", "?, ")
            strSQL &= "?, "
            strSQL &= "?, "
            strSQL &= "" & IIf(dtpVerlorenAm.Text = " ", "", "?, ")
            strSQL &= "" & IIf(dtpNeuerSchlüsselAm.Text = " ", "", "?, ")
            strSQL &= "?)"
            ' Parameter order must match the column list above: FahrzeugID, Fahrer, Anzahl, Nr,
            ' AbgabeAm, optional RückgabeAm, Verloren, NeuerSchlüssel, optional VerlorenAm and
            ' ErhaltenAm, Bemerkungen.
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, Me.FahrzeugID)
            AddTextParameter(cmd, Me.cmbFahrer.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, CInt(Me.txtAnzahl.Value))
            AddTextParameter(cmd, Me.txtNr.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(Me.dtpAbgabeAm))
            If dtpRückgabeAm.Text <> " " Then AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(dtpRückgabeAm))
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, GetCheckboxValue(chkbVerloren))
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, GetCheckboxValue(chkNeuerSchlüssel))
            If dtpVerlorenAm.Text <> " " Then AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(Me.dtpVerlorenAm))
            If dtpNeuerSchlüsselAm.Text <> " " Then AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(Me.dtpNeuerSchlüsselAm))
            AddTextParameter(cmd, Me.txtBemerkungen.Text)
            cmd.CommandText = strSQL
            cmd.Execute()
            Dim strText As String = MyNSLabels.GetItem(380, cSettings.SprachID) '"Schlüssel wurde erfolgreich dem Fahrzeug zugewiesen."
            Dim strTiT As String = MyNSLabels.GetItem(381, cSettings.SprachID) ' "Speichern"
            MsgBox(strText, MsgBoxStyle.Information, strTiT)
            ' From here on, the form treats the new row as existing, so the next save runs the
            ' UPDATE branch.
            bUpdate = True
            cmdSpeichern.Text = MyNSLabels.GetItem(382, cSettings.SprachID) '"Ändern"
            rs = New ADODB.Recordset
            ' The highest ID in the table is taken as the new row's key and used by later updates.
            strSQL = "Select Max(ID) As ID From Schlüssel"
            rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then
                SchlüsselID = rs.Fields.Item("ID").Value
            End If
            rs.Close()
        Else
            ' Optional dates left blank are not in the SET list, so their stored values stay as
            ' they were.
            strSQL = "Update Schlüssel Set Fahrer = ?, Anzahl = ?, Nr = ?, "
            strSQL &= "AbgabeAm = ?, "
            strSQL &= IIf(dtpRückgabeAm.Text = " ", "", "RückgabeAm = ?, ")
            strSQL &= "Verloren = ?, "
            strSQL &= "NeuerSchlüssel = ?, "
            strSQL &= IIf(dtpVerlorenAm.Text = " ", "", "Verlorenam = ?, ")
            strSQL &= IIf(dtpNeuerSchlüsselAm.Text = " ", "", "ErhaltenAm = ?, ")
            strSQL &= "Bemerkungen = ? Where ID = ?"
            AddTextParameter(cmd, Me.cmbFahrer.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, CInt(Me.txtAnzahl.Value))
            AddTextParameter(cmd, Me.txtNr.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(Me.dtpAbgabeAm))
            If dtpRückgabeAm.Text <> " " Then AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(dtpRückgabeAm))
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, GetCheckboxValue(chkbVerloren))
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, GetCheckboxValue(chkNeuerSchlüssel))
            If dtpVerlorenAm.Text <> " " Then AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(Me.dtpVerlorenAm))
            If dtpNeuerSchlüsselAm.Text <> " " Then AddParameter(cmd, ADODB.DataTypeEnum.adDate, PickerValue(Me.dtpNeuerSchlüsselAm))
            AddTextParameter(cmd, Me.txtBemerkungen.Text)
            ' The row key goes last, to match the placeholder in the Where clause.
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, SchlüsselID)
            cmd.CommandText = strSQL
            cmd.Execute()
            Dim strText As String = MyNSLabels.GetItem(383, cSettings.SprachID)    ' "Schlüssel wurde erfolgreich geändert."
            Dim strTiT As String = MyNSLabels.GetItem(384, cSettings.SprachID) '"Ändern"
            MsgBox(strText, MsgBoxStyle.Information, strTiT)
        End If
        ' Jetzt die Liste aktualisieren, den Frame muss ich bestimmen und aktualisieren
        Dim MyForm As frmMain = frmMain
        MainCLS.UpdateSchlüssel(MyForm.lvSchlüssel)
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe, so "it's" becomes "it''s".
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Size 0 is passed, so the value's type alone describes fixed-size numbers and dates.
    ''' </summary>
    Private Sub AddParameter(ByVal cmd As ADODB.Command, ByVal ParamType As ADODB.DataTypeEnum, ByVal Value As Object)
        cmd.Parameters.Append(cmd.CreateParameter("", ParamType, ADODB.ParameterDirectionEnum.adParamInput, 0, Value))
    End Sub

    ''' <summary>
    ''' A null string becomes empty. Text over 255 characters uses the long type, and the size is at
    ''' least 1, so "" is sent with size 1 and a 300-character remark with size 300.
    ''' </summary>
    Private Sub AddTextParameter(ByVal cmd As ADODB.Command, ByVal strValue As String)
        If strValue Is Nothing Then strValue = ""
        Dim ParamType As ADODB.DataTypeEnum = If(strValue.Length > 255, ADODB.DataTypeEnum.adLongVarWChar, ADODB.DataTypeEnum.adVarWChar)
        cmd.Parameters.Append(cmd.CreateParameter("", ParamType, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, strValue.Length), strValue))
    End Sub

    ''' <summary>
    ''' Drops the seconds and milliseconds, so 14:37:52.5 is stored as 14:37:00, the precision the
    ''' pickers display.
    ''' </summary>
    Private Function PickerValue(ByVal dtp As DateTimePicker) As Date
        Dim v As Date = dtp.Value
        Return New Date(v.Year, v.Month, v.Day, v.Hour, v.Minute, 0)
    End Function

    ''' <summary>
    ''' Returns -1 for checked, the Visual Basic value of True, and 0 otherwise. Both are sent as
    ''' integers.
    ''' </summary>
    Private Function GetCheckboxValue(ByVal MyChkBox As CheckBox)
        If MyChkBox.Checked = True Then
            Return -1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Replaces the combo text with "Vorname Nachname" of the chosen row. That text is what gets
    ''' saved into the Fahrer column and later matched on load.
    ''' </summary>
    Private Sub cmbFahrer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFahrer.SelectedIndexChanged
        If cmbFahrer.SelectedIndex < 0 Then Exit Sub
        Dim LupView As DataRowView = DirectCast(cmbFahrer.Items(cmbFahrer.SelectedIndex), DataRowView)
        Dim strVorname As String = LupView("Vorname").ToString()
        Dim strNachname As String = LupView("Nachname").ToString()

        If cmbFahrer.SelectedIndex > -1 Then
            cmbFahrer.Text = strVorname & " " & strNachname
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Paints the first and last name of each row in two columns sized from the item width. For a
    ''' width of 240, the first name starts at X 30 and the last name at X 80, each 60 pixels wide;
    ''' the vertical position stays that of e.Bounds.
    ''' </summary>
    Private Sub cmbFahrer_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbFahrer.DrawItem
        ' No item to draw
        If e.Index < 0 Then Exit Sub
        ' Get the DataRowView from the current item
        Dim LupView As DataRowView = DirectCast(cmbFahrer.Items(e.Index), DataRowView)
        Dim strID As String = LupView("id").ToString()
        Dim strVorname As String = LupView("Vorname").ToString()
        Dim strNachname As String = LupView("Nachname").ToString()

        Dim boundg_txt_Vorname As Rectangle = e.Bounds
        boundg_txt_Vorname.X = e.Bounds.Width / 8
        boundg_txt_Vorname.Width = boundg_txt_Vorname.Width / 4
        Using objBrush As New SolidBrush(Color.Black)
            e.Graphics.DrawString(strVorname, e.Font, objBrush, boundg_txt_Vorname)
        End Using

        Dim boundg_txt_Nachname As Rectangle = e.Bounds
        boundg_txt_Nachname.X = e.Bounds.Width / 3
        boundg_txt_Nachname.Width = boundg_txt_Nachname.Width / 4
        Using objBrush As New SolidBrush(Color.Black)
            e.Graphics.DrawString(strNachname, e.Font, objBrush, boundg_txt_Nachname)
        End Using
    End Sub

    ''' <summary>
    ''' On first focus, a blank picker (still at the 1899 sentinel) turns visible and takes the
    ''' current time. A date entered earlier is left unchanged.
    ''' </summary>
    Private Sub dtpVerlorenAm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpVerlorenAm.GotFocus
        If dtpVerlorenAm.Value.ToString("yyyy") = "1899" Then
            dtpVerlorenAm.CustomFormat = "dd.MM.yyyy HH:mm"
            dtpVerlorenAm.Checked = True
            ' Formatting to dd.MM.yyyy HH:mm and parsing back by the same pattern cuts the seconds
            ' from the current time.
            dtpVerlorenAm.Value = Date.ParseExact(Date.Now.ToString("dd.MM.yyyy HH:mm"), "dd.MM.yyyy HH:mm", Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Same first-focus rule as dtpVerlorenAm, here for the date the new item was received.
    ''' </summary>
    Private Sub dtpNeuerSchlüsselAm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpNeuerSchlüsselAm.GotFocus
        If dtpNeuerSchlüsselAm.Value.ToString("yyyy") = "1899" Then
            dtpNeuerSchlüsselAm.CustomFormat = "dd.MM.yyyy HH:mm"
            dtpNeuerSchlüsselAm.Checked = True
            dtpNeuerSchlüsselAm.Value = Date.ParseExact(Date.Now.ToString("dd.MM.yyyy HH:mm"), "dd.MM.yyyy HH:mm", Nothing)
        End If
    End Sub


    Private Sub dtpRückgabeAm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpRückgabeAm.ValueChanged
    End Sub

    ''' <summary>
    ''' Same first-focus rule for the return date. Once set, it is included in the next save.
    ''' </summary>
    Private Sub dtpRückgabeAm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpRückgabeAm.GotFocus
        If dtpRückgabeAm.Value.ToString("yyyy") = "1899" Then
            dtpRückgabeAm.CustomFormat = "dd.MM.yyyy HH:mm"
            dtpRückgabeAm.Checked = True
            dtpRückgabeAm.Value = Date.ParseExact(Date.Now.ToString("dd.MM.yyyy HH:mm"), "dd.MM.yyyy HH:mm", Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Opens the help page for this form, with the form as its owner.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        HTMLHelp_frm_ShowTopic(Me, "SChluesselverwaltung.html")
    End Sub
End Class

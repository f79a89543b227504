Imports System.IO
Imports System.Xml.Serialization
Imports System.Windows.Forms.Calendar

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The detail controls of the vehicle page. Each shows the Fahrzeuge column of its name without
    ''' the prefix (txtFarbe: Farbe, cmbHersteller: Hersteller, DTPickerZulassung: Zulassung).
    ''' cmbHersteller comes before cmbBaureihe: its change clears the series, which its own binding
    ''' then fills again.
    ''' </summary>
    Private Function FahrzeugControls() As Control()
        Return New Control() {cmbHersteller, cmbBaureihe, txtKennzeichen, cmbKlasse, txtFarbe, cmbAufbau, cmbTüren,
            cmbAnzahlSitzplätze, cmbTreibstoffart, txtHubraum, txtLeistung, txtLeergewicht, txtGesamtgewicht, txtLänge,
            txtBreite, txtHöhe, txtBemerkungen, txtStammnummer, cmbMotorArt, cmbGetriebeart, txtBaujahr,
            txtAnschaffungsjahr, txtGarantie, DTPickerZulassung, cmbZulassungsart}
    End Function

    Private Function FeldName(ByVal ctl As Control) As String
        If TypeOf ctl Is DateTimePicker Then Return ctl.Name.Substring("DTPicker".Length)
        Return ctl.Name.Substring(3)
    End Function

    ''' <summary>
    ''' Binds BS to the vehicles, read through Conn with the same query order as LoadAllLogo, so that
    ''' a row of lvFahrzeuge and the BS row at its position are the same vehicle.
    ''' </summary>
    Private Sub BindingControls()
        Dim rs As New ADODB.Recordset
        Dim Tabelle As New DataTable("Fahrzeuge")
        Dim Zeile As DataRow

        Tabelle.Columns.Add("ID", GetType(Long))
        Tabelle.Columns.Add("FahrzeugImagePfad")
        For Each ctl As Control In FahrzeugControls()
            Tabelle.Columns.Add(FeldName(ctl))
        Next

        rs.Open("Select * From Fahrzeuge", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            Zeile = Tabelle.NewRow()
            For Each Spalte As DataColumn In Tabelle.Columns
                Zeile(Spalte.ColumnName) = rs.Fields(Spalte.ColumnName).Value
            Next
            Tabelle.Rows.Add(Zeile)
            rs.MoveNext()
        Loop
        rs.Close()

        ' Emptied first, so the bound controls never look at a position of the old table in the new one.
        BS.DataSource = Nothing
        BS.DataSource = Tabelle
        For Each ctl As Control In FahrzeugControls()
            If ctl.DataBindings.Count = 0 Then
                If TypeOf ctl Is DateTimePicker Then
                    ' Without a date the picker shows today, as it does for an empty text.
                    ctl.DataBindings.Add("Text", BS, FeldName(ctl), True, DataSourceUpdateMode.OnValidation, Date.Today.ToString("dd.MM.yyyy"))
                Else
                    ctl.DataBindings.Add("Text", BS, FeldName(ctl))
                End If
            End If
        Next

        ' The navigator shows position and count. Its buttons have their own handlers: the move buttons
        ' select the row in lvFahrzeuge, which moves BS, add and delete go through BS themselves, so
        ' the navigator must not move, add or remove a row a second time.
        BNNAvigator.BindingSource = BS
        BNNAvigator.AddNewItem = Nothing
        BNNAvigator.MoveFirstItem = Nothing
        BNNAvigator.MovePreviousItem = Nothing
        BNNAvigator.MoveNextItem = Nothing
        BNNAvigator.MoveLastItem = Nothing
        BNNAvigator.DeleteItem = Nothing
        ' Let go, the move buttons keep the state that BS gave them at its first row: all four move again.
        For Each Knopf As ToolStripItem In {BindingNavigatorMoveFirstItem, BindingNavigatorMovePreviousItem, BindingNavigatorMoveNextItem, BindingNavigatorMoveLastItem}
            Knopf.Enabled = True
        Next

        OpenFahrzeugRec()
    End Sub

    ''' <summary>
    ''' FahrzeugRec holds the current vehicle's row; the document upload takes the vehicle from it.
    ''' </summary>
    Private Sub OpenFahrzeugRec()
        If BS.Count = 0 Then Exit Sub
        If IsDBNull(BS.Current("ID")) Then Exit Sub
        Dim cmd As ADODB.Command = NeuerBefehl("Select * From Fahrzeuge Where ID = ?")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, BS.Current("ID"))
        FahrzeugRec = cmd.Execute()
    End Sub

    ''' <summary>
    ''' Reads the vehicles again (list and BS) and selects the one at Position, or the last one.
    ''' </summary>
    Private Sub LoadFahrzeuge(ByVal Position As Integer)
        lvFahrzeuge.Items.Clear()
        lstviewItemImageList = New ImageList
        BindingControls()
        LoadAllLogo()
        If lvFahrzeuge.Items.Count > 0 Then
            lvFahrzeuge.Items(Math.Max(0, Math.Min(Position, lvFahrzeuge.Items.Count - 1))).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the date of the first start (setting Installationsdatum, yyyy-MM-dd, written only while
    ''' none is stored) and shows the trial days that clsMain counts from it. Once they are spent the
    ''' trial is over for this session (TestZeitraumAbgelaufen); nothing sets it back. A paid licence
    ''' hides the notice.
    ''' </summary>
    Private Sub CheckInstallTimestamp()
        Dim Lizenz As clsLizenzInfo

        If GetSetting("Cars-Management", "Settings", "Installationsdatum", "") = "" Then
            SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.ToString("yyyy-MM-dd"))
        End If

        Lizenz = MainCLS.CheckLizenzEdition()
        If Lizenz.Zahlung = 1 Then
            lblTestphaseBisInfo.Visible = False
            Exit Sub
        End If

        lblTestphaseBisInfo.Text = lblTestphaseBisInfo.Text.Replace("[$]", CStr(Lizenz.Testzeit))
        lblTestphaseBisInfo.Visible = True
        If Lizenz.Testzeit <= 0 Then TestZeitraumAbgelaufen = True
    End Sub

    ''' <summary>
    ''' Inserts the vehicle shown in the detail controls when NeuesFahrzeug is set, else updates the
    ''' current one; then the list and BS are read again. An expired trial saves nothing, as the
    ''' detail dialogs disable their Save then.
    ''' </summary>
    Private Sub Save_data()
        Dim cmd As ADODB.Command
        Dim Felder As New List(Of String)
        Dim Position As Integer

        If TestZeitraumAbgelaufen Then Exit Sub
        If Not NeuesFahrzeug And BS.Count = 0 Then Exit Sub

        For Each ctl As Control In FahrzeugControls()
            Felder.Add(FeldName(ctl))
        Next
        If NeuesFahrzeug Then
            cmd = NeuerBefehl("Insert Into Fahrzeuge (" & String.Join(", ", Felder) & ") Values (" & String.Join(", ", Felder.Select(Function(f) "?")) & ")")
            ' The new vehicle is read back last.
            Position = lvFahrzeuge.Items.Count
        Else
            cmd = NeuerBefehl("Update Fahrzeuge Set " & String.Join(" = ?, ", Felder) & " = ? Where ID = ?")
            Position = BS.Position
        End If
        For Each ctl As Control In FahrzeugControls()
            AddTextParameter(cmd, ctl.Text)
        Next
        If Not NeuesFahrzeug Then AddParameter(cmd, ADODB.DataTypeEnum.adInteger, BS.Current("ID"))
        cmd.Execute()

        NeuesFahrzeug = False
        BindingNavigatorAddNewItem.Enabled = True
        LoadFahrzeuge(Position)
    End Sub

    ''' <summary>
    ''' Deletes the current vehicle (a new one not yet saved is only dropped) and reads the list again.
    ''' </summary>
    Private Sub Delete_Data()
        Dim Position As Integer = BS.Position

        If BS.Count = 0 Then Exit Sub
        If Not IsDBNull(BS.Current("ID")) Then
            Dim cmd As ADODB.Command = NeuerBefehl("Delete From Fahrzeuge Where ID = ?")
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, BS.Current("ID"))
            cmd.Execute()
        End If

        NeuesFahrzeug = False
        LoadFahrzeuge(Position)
        If BS.Count = 0 Then SetControlsEnabled(False)
    End Sub

    ''' <summary>
    ''' Shows the current vehicle's calendar items (modMain._items) in the calendar.
    ''' </summary>
    Private Sub PlaceItems()
        Calendar.Items.Clear()
        For Each ci As CalendarItem In _items
            Calendar.Items.Add(ci)
        Next
    End Sub

    ''' <summary>
    ''' Puts the appointment that frmTermine has just saved (its id is handed on as TerminID) into the
    ''' calendar: 30 minutes from its date and time, with its kind and place as text.
    ''' </summary>
    Private Sub AdAppointToKalender()
        Dim cmd As ADODB.Command
        Dim rsTermine As ADODB.Recordset
        Dim Datum As Date

        If TerminID = 0 Then Exit Sub
        cmd = NeuerBefehl("Select * From Termine Where ID = ?")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, TerminID)
        rsTermine = cmd.Execute()
        If Not rsTermine.EOF Then
            Datum = rsTermine.Fields("Datum").Value & " " & rsTermine.Fields("Zeit").Value
            Dim ci As New CalendarItem(Calendar)
            ci.Tag = FahrzeugID
            ci.ExtID = TerminID
            VerbindeKalenderTermin(ci)
            ci.StartDate = Datum
            ci.EndDate = DateAdd(DateInterval.Minute, 30, Datum)
            ci.Text = rsTermine.Fields("Terminart").Value & " " & rsTermine.Fields("Ort").Value
            _items.Add(ci)
            PlaceItems()
        End If
        rsTermine.Close()
    End Sub

    ''' <summary>
    ''' Reads the calendar items of the vehicle FahrzeugID from its ItemsFile and shows them.
    ''' </summary>
    Public Sub RefreshKalender()
        Dim Serializer As New XmlSerializer(GetType(List(Of CalendarDemo.ItemInfo)))

        _items.Clear()
        CalLst.Clear()
        If ItemsFile.Exists Then
            Using Reader As New StreamReader(ItemsFile.FullName)
                CalLst = CType(Serializer.Deserialize(Reader), List(Of CalendarDemo.ItemInfo))
            End Using
        End If

        For Each Info As CalendarDemo.ItemInfo In CalLst
            Dim ci As New CalendarItem(Calendar)
            ci.id = Info.ID
            ci.Tag = Info.FahrzeugID
            ci.ExtID = Info.ExtID
            ci.StartDate = Info.StartTime
            ci.EndDate = Info.EndTime
            ci.Text = Info.Text
            ci.Erinnerung = Info.Erinnern
            ci.RemindAtSet = Info.Erinnern
            ci.RemindIn = Info.RemindIn
            ci.RemindAt = Info.RemindAt
            ci.Reminded = Info.Reminded
            ' A = 0: the item had no colour of its own (Color.Empty).
            If Info.A <> 0 Then ci.BackgroundColor = Color.FromArgb(Info.A, Info.R, Info.G, Info.B)
            If Info.patternColor <> 0 Then ci.Pattern = Info.pattern : ci.PatternColor = Color.FromArgb(Info.patternColor)
            _items.Add(ci)
        Next
        PlaceItems()
    End Sub

    ''' <summary>
    ''' Writes the calendar items (modMain._items) of the vehicle FahrzeugID to its ItemsFile.
    ''' </summary>
    Public Sub SaveCalendarItems()
        Dim Serializer As New XmlSerializer(GetType(List(Of CalendarDemo.ItemInfo)))

        ' FahrzeugID is 0 while no vehicle has been shown: there are no items of a vehicle to keep.
        If FahrzeugID = 0 Then Exit Sub

        CalLst.Clear()
        For Each ci As CalendarItem In _items
            Dim Info As New CalendarDemo.ItemInfo(ci.StartDate, ci.EndDate, ci.Text, ci.BackgroundColor)
            Info.ID = ci.id
            Info.FahrzeugID = FahrzeugID
            Info.ExtID = ci.ExtID
            Info.Erinnern = ci.Erinnerung
            Info.RemindIn = ci.RemindIn
            Info.RemindAt = ci.RemindAt
            Info.Reminded = ci.Reminded
            Info.pattern = ci.Pattern
            Info.patternColor = ci.PatternColor.ToArgb()
            CalLst.Add(Info)
        Next
        Using Writer As New StreamWriter(ItemsFile.FullName)
            Serializer.Serialize(Writer, CalLst)
        End Using
    End Sub
End Class

' Holds the state shared by the forms: the ADODB connection, binding sources, datasets, label and
' calendar objects and the selected vehicle's ID. When the vehicle binding source BS moves to
' another row while LoadMain is set, its handler reloads the photo and every panel of the main
' form for that vehicle. The other routines are helpers: registry-backed licence, colour and copy
' settings, appointment inserts and updates through Conn, image resizing, holiday marking on a
' month view, and Swiss-style money formatting and rounding.
Imports System.Data.OleDb

Imports ADODB

Imports System.IO

Imports Scripting

Imports System.Globalization
Imports System.Windows.Forms.Calendar
Imports DalroVan.NSLAbelDetails
Module modMain

    ''' <summary>
    ''' Declared at module level, so one connection, one clsMain and one set of binding sources
    ''' serve every form. Conn must be open before any routine here runs SQL through it.
    ''' </summary>
    Public Conn As New ADODB.Connection, OLEDBConn As OleDbConnection, MainCLS As New clsMain, circle As New clsDraw, BSBaureihe As New BindingSource, _
           BSKlasse As New BindingSource, BSTreibstoff As New BindingSource, BSAufbau As New BindingSource, BSZulassungsart As New BindingSource, _
           BSTerminart As New BindingSource, BSGruppen As New BindingSource, BSLänder As New BindingSource, BSFahrtenArten As New BindingSource, _
           BSTankstelle As New BindingSource, lstviewItem As ListViewItem, lstviewItemImageList As New ImageList, FahrzeugRec As New ADODB.Recordset
    ''' <summary>
    ''' WithEvents lets BS_PositionChanged below handle BS.PositionChanged.
    ''' </summary>
    Public WithEvents BS As New BindingSource, BSFahrtenbuch As New BindingSource
    Public da As OleDbDataAdapter, DS As New System.Data.DataSet("Fahrzeuge"), DS2 As New System.Data.DataSet("Kontakte"), DT As New System.Data.DataTable, MyRegKey As String
    Private MyLoadMain As Boolean, MyAnzahlFahrzeugeEdition As Integer, MyFahrzeugID As Long

    Public lvitemImageListDocuments As New ImageList, iList As New ImageList
    Public Circles As New Collection, CorrVal As Long
    Private MyIsMain As Boolean

    Private MyTerminColor As Color

#Region " Settings-Klasse "
    Public cSettings As clsSettings.Settings
#End Region



    Private Structure Point
        Public X As Double
        Public Y As Double
    End Structure

#Region "New NSLables"


    Public MyNSLabels As New NSLabels.CLSLabels

#End Region

    Public MyNSLAbelDetails As New clsLabelDetails

    Public dict As New Dictionary(Of Long, clsLabelDetails)

    Public _items As New List(Of CalendarItem)
    Public contextItem As CalendarItem = Nothing

    Public CalLst As New List(Of CalendarDemo.ItemInfo)()

    Public CalItems As New NPCalendarItems.clsCalendar

#Region "Properties"

    ''' <summary>
    ''' Flag read by BS_PositionChanged: while it is False, moving through the vehicles refreshes
    ''' nothing.
    ''' </summary>
    Public Property LoadMain As Boolean
        Get
            Return MyLoadMain
        End Get
        Set(value As Boolean)
            MyLoadMain = value
        End Set
    End Property

    Public Property AnzahlFahrzeugeEdition As Integer
        Get
            Return MyAnzahlFahrzeugeEdition
        End Get
        Set(value As Integer)
            MyAnzahlFahrzeugeEdition = value
        End Set
    End Property

    ''' <summary>
    ''' ID of the selected vehicle, taken from the current row of BS and used when TermineAdd
    ''' inserts a new appointment.
    ''' </summary>
    Public Property FahrzeugID As Long
        Get
            Return MyFahrzeugID
        End Get
        Set(value As Long)
            MyFahrzeugID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the text with every straight (') and typographic (’) apostrophe removed, or "" for
    ''' Nothing. For example, "Peter's" becomes "Peters", and text without either mark comes back
    ''' unchanged.
    ''' </summary>
    Public Function CheckValue(Val As String) As String
        If Val Is Nothing = True Then
            Return ""
        ElseIf Val.Contains("'") = True Or Val.Contains("’") = True Then
            CheckValue = Val.Replace("'", "")
            CheckValue = CheckValue.Replace("’", "")
        Else
            CheckValue = Val
        End If
    End Function

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling each apostrophe, so "O'Brien"
    ''' becomes "O''Brien"; Nothing yields "". The key, edition, date and appointment text pass
    ''' through it before being joined into SQL below.
    ''' </summary>
    Private Function SQLText(Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Waits the given number of seconds by comparing against Timer, which counts seconds since
    ''' midnight. It pumps Windows messages meanwhile, so the UI keeps repainting and other event
    ''' handlers can run during the wait.
    ''' </summary>
    Public Sub wait(ByVal seconds As Single)
        Static MyTimer As Single
        MyTimer = Microsoft.VisualBasic.Timer
        Do While Microsoft.VisualBasic.Timer < MyTimer + seconds
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Runs whenever the current vehicle row changes. An empty list or a row whose ID is DBNull
    ''' ends it before anything is loaded.
    ''' </summary>
    Private Sub BS_PositionChanged(sender As Object, e As EventArgs) Handles BS.PositionChanged

        ' Uses the Visual Basic default instance of frmMain.
        Dim myFahrzeugeEdit As frmMain = frmMain

        ' Any exception ends the remaining steps without a message, so the panels after the
        ' failing step still show the previous vehicle.
        Try
            If LoadMain = True Then
                If BS.Count = 0 Then Exit Sub
                If CType(BS.Current, System.Data.DataRowView)("ID") Is DBNull.Value Then Exit Sub
                LoadImageFromPath()

                If LoadMain Then MainCLS.ShowTermine(myFahrzeugeEdit.lvTermine)
                ' FahrzeugID still holds the previous vehicle's ID when SaveCalendarItems runs. It
                ' is set from the new row only on the next line, before the contacts and the later
                ' lists are loaded.
                myFahrzeugeEdit.SaveCalendarItems()
                FahrzeugID = CType(BS.Current, System.Data.DataRowView)("ID")
                MainCLS.UpdateKontakte(myFahrzeugeEdit.lvKontakte)
                myFahrzeugeEdit.Text = "ZENMEFEN-Soft - " & CType(BS.Current, System.Data.DataRowView)("Hersteller") & " " & CType(BS.Current, System.Data.DataRowView)("Baureihe")
                MainCLS.UpdateFahrtenbuch(myFahrzeugeEdit.LVFahrtenbuch)
                ' The fuel and other-cost lists are limited by the text of the date pickers,
                ' converted with CDate, so that text must parse as a date in the current culture.
                MainCLS.UpdateTankdaten(myFahrzeugeEdit.lvTankdaten, CDate(myFahrzeugeEdit.dtpTankenDatumAb.Text), CDate(myFahrzeugeEdit.dtpTankenDatumBis.Text))
                MainCLS.ViewTankenTotal(myFahrzeugeEdit.lvTankdaten, myFahrzeugeEdit.txtTankenTotalLiter, myFahrzeugeEdit.txtTankenTotalPreis, myFahrzeugeEdit.txtTankenTotalRabatt, myFahrzeugeEdit.txtTankenTotalPreisTotal, myFahrzeugeEdit.txtTankenVerbrauch)
                MainCLS.UpdateÜbrigeKosten(myFahrzeugeEdit.lvÜbrigeKosten, CDate(myFahrzeugeEdit.dtpStartDatum.Text), CDate(myFahrzeugeEdit.dtpBisDatum.Text))
                MainCLS.UpdateSchlüssel(myFahrzeugeEdit.lvSchlüssel)
                myFahrzeugeEdit.LoadDokumente()
                MainCLS.ShowReifen(myFahrzeugeEdit.lvReifen)
                MainCLS.ShowReparaturen(myFahrzeugeEdit.lvReparaturen, False, "", "")
                MainCLS.ShowSchäden(myFahrzeugeEdit.lvSchäden)
                IsMain = True
                MainCLS.ShowSchädenMarkierungen(-10, myFahrzeugeEdit.lvSchäden, myFahrzeugeEdit.picMainSkizzen)
                MainCLS.ShowSchadenDetails()
                myFahrzeugeEdit.RefreshKalender()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Declared as a Function but returns no value; it is used here only for its effect on
    ''' picFahrzeug.
    ''' </summary>
    Private Function LoadImageFromPath()
        Dim myFahrzeugeEdit As frmMain = frmMain, Result As String

        ' From BS.Current: the bound controls take the new row only after PositionChanged.
        Result = MainCLS.LoadBild(CType(BS.Current, System.Data.DataRowView)("Hersteller") & "", CType(BS.Current, System.Data.DataRowView)("Kennzeichen") & "")

        ' Cleared first so a vehicle without a photo does not keep showing the previous vehicle's
        ' image; disposed, that image frees its file.
        myFahrzeugeEdit.picFahrzeug.Image?.Dispose()
        myFahrzeugeEdit.picFahrzeug.Image = Nothing

        ' LoadBild returns "" when the vehicle has no photo; otherwise the returned path is
        ' loaded.
        If Result <> "" Then
            myFahrzeugeEdit.picFahrzeug.Image = Image.FromFile(Result)
        End If

    End Function


#Region "Private Funktinen"


    ''' <summary>
    ''' Writes a JPEG copy of the image at imagepath to NewPath, 127 pixels wide, with the height
    ''' scaled to keep the aspect ratio. Any failure, such as a missing file, is shown in a message
    ''' box and not passed on.
    ''' </summary>
    Public Sub resize_image(imagepath As String, NewPath As String)
        Try

            'Create the bitmap object and takein the path of the original image
            Dim m_Bitmap As Bitmap = New Bitmap(imagepath)

            'This is the Output width i want for the resized image
            Dim _outputwidth As Integer = 127

            'This will find out the height for the resized image so that the aspect ratio of the original image will be locked and finalimage won't look distorted
            Dim _outputheight As Integer = imagesize(m_Bitmap.Height, m_Bitmap.Width, _outputwidth)

            'This creates a new Bitmap object by taking an Image of the original bitmap with the specified output width and height
            Dim m_outputimage As Bitmap = _
            (New Bitmap(m_Bitmap, _outputwidth, _outputheight))

            'This will save the new resized image ie m_Outputimage bitmap object to the mentioned path. The Directory specified should be accessible
            'Make sure to put file name along with the extension after the directory name.
            m_outputimage.Save(NewPath, System.Drawing.Imaging.ImageFormat.Jpeg)

            'Dispose the object
            m_outputimage.Dispose()
            m_Bitmap.Dispose()
            m_Bitmap = Nothing
            m_outputimage = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Scales height by outputwidth / width. For example, an 800 × 600 image at output width 127
    ''' gives a ratio of 0.15875, and 600 × 0.15875 = 95.25, stored as 95 in the Integer.
    ''' </summary>
    Public Function imagesize(height As Integer, width As Integer, outputwidth As Integer)
        Dim ratio As Decimal = outputwidth / width
        Dim newheight As Integer = height * ratio
        Return newheight
    End Function

#End Region

    ''' <summary>
    ''' Takes a semicolon-separated licence string of count;edition;payment, with an optional fourth
    ''' field for the registration date. Text without a semicolon is ignored. The parts are stored
    ''' in the registry, shown on frmMain and then written to the Lizenzdaten table.
    ''' </summary>
    Public Sub getRegKeyEdition(RegKeyEdition As String)
        Dim Anz, Edition, Zahlung, SQLString, Key, RegDatum As String
        Dim myFahrzeugeEdit As frmMain = frmMain, LiRec As ADODB.Recordset, MyClsMain As New clsMain

        If RegKeyEdition.Contains(";") = False Then
            Exit Sub
        Else

            ' Each index splits the string again. At least three fields are needed, and the count
            ' and payment fields must be numeric for the CLng and CInt conversions below.
            Anz = RegKeyEdition.Split(";")(0)
            Edition = RegKeyEdition.Split(";")(1)
            Zahlung = RegKeyEdition.Split(";")(2)
            If RegKeyEdition.Split(";").Length > 3 Then
                RegDatum = RegKeyEdition.Split(";")(3)
            End If
            SaveSetting("Cars-Management", "Settings", "Edition", Edition)
            SaveSetting("Cars-Management", "Settings", "Zahlung", Zahlung)
            SaveSetting("Cars-Management", "Settings", "Anzahl", Anz)
            SaveSetting("Cars-Management", "Settings", "Regdatum", RegDatum)

            myFahrzeugeEdit.WaitForServer = False
            myFahrzeugeEdit.txtEdition.Text = Edition
            ' A payment value of 0 shows "Nein" and any other number shows "Ja"; the same text is
            ' stored in the table.
            myFahrzeugeEdit.txtLizenziert.Text = IIf(CInt(Zahlung) = 0, "Nein", "Ja")
            myFahrzeugeEdit.txtLizenziertAm.Text = RegDatum

            LiRec = New ADODB.Recordset
            LiRec = New ADODB.Recordset

            ' The licence row is found by the key from CheckLizenzEdition, not by anything in
            ' RegKeyEdition.
            Key = MyClsMain.CheckLizenzEdition.Key

            Try
                SQLString = "Select * from Lizenzdaten Where Key = '" & SQLText(Key) & "'"

                LiRec.Open(SQLString, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

                ' An empty result means no row has this key yet, so one is inserted; otherwise the
                ' existing row is updated. Database errors are swallowed, so the registry and the
                ' form keep the new values either way.
                If LiRec.EOF = True Then
                    SQLString = "Insert Into Lizenzdaten ([Key], [Anz], Edition, Zahlung, [Datum]) Values ('" & SQLText(Key) & "', " & CLng(Anz) & ", '" & SQLText(Edition) & "', "
                    SQLString = SQLString & "'" & IIf(CInt(Zahlung) = 0, "Nein", "Ja") & "', '" & SQLText(RegDatum) & "')"
                    Conn.Execute(SQLString)
                Else
                    SQLString = "Update Lizenzdaten Set Anz = " & CLng(Anz) & ", Edition = '" & SQLText(Edition) & "', "
                    SQLString = SQLString & "Zahlung = '" & IIf(CInt(Zahlung) = 0, "Nein", "Ja") & "', Datum = '" & SQLText(RegDatum) & "' Where Key = '" & SQLText(Key) & "'"
                    Conn.Execute(SQLString)
                End If
            Catch ex As Exception

            End Try



        End If


    End Sub


    ''' <summary>
    ''' Keeps the Termine table in step with a calendar item, then redraws both appointment lists
    ''' from the table.
    ''' </summary>
    Public Sub TermineAdd(Startdatum As Date, Startzeit As Date, Text As String, CalenderID As Long, lvTermine As ListView, lvDashboardTermine As ListView)
        Dim SQLString As String, MyTerminRec As New ADODB.Recordset

        ' Finds the appointment linked to the calendar item by CalenderID. If none exists, a new one
        ' is inserted as 'Privater Termin', not done.
        SQLString = "Select ID, Datum, Zeit From Termine Where CalenderID = " & CalenderID

        MyTerminRec.Open(SQLString, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        If MyTerminRec.EOF = True Then

            SQLString = "Insert Into Termine (FahrzeugID, Terminart, Ort, Kilometerstand, Datum, Zeit, Erledigt, Bemerkungen, CalenderID) Values ("
            ' The new appointment belongs to the vehicle currently held in FahrzeugID, and the
            ' text goes into Bemerkungen.
            SQLString = SQLString & FahrzeugID & ", 'Privater Termin', '', '', "
            SQLString = SQLString & "'" & Startdatum.ToString("dd.MM.yyyy") & "', '" & Startzeit.ToString("HH:mm") & "', 0, '" & SQLText(Text) & "', " & CalenderID & ") "

            Conn.Execute(SQLString)
        Else
            ' The stored date and time are compared as text in the same dd.MM.yyyy and HH:mm forms
            ' used for writing, so the row is written only when one of them changed. For example,
            ' moving an item from 09:00 to 09:30 on the same day triggers the update.
            If MyTerminRec.Fields("Datum").Value <> Startdatum.ToString("dd.MM.yyyy") Or MyTerminRec.Fields("Zeit").Value <> Startzeit.ToString("HH:mm") Then
                SQLString = "Update Termine Set Datum = '" & Startdatum.ToString("dd.MM.yyyy") & "', Zeit = '" & Startzeit.ToString("HH:mm") & "' Where CalenderID = " & CalenderID
                Conn.Execute(SQLString)
            End If
        End If

        MyTerminRec.Close()
        MyTerminRec = Nothing

        MainCLS.ShowTermine(lvTermine)
        MainCLS.ShowTermine(lvDashboardTermine)

    End Sub

    ''' <summary>
    ''' Copies the database file into C:\TMP when the DBCopy setting allows it.
    ''' </summary>
    Public Sub CopyDB()
        Dim fs As New FileSystemObject, sDbPath As String, Fld As Object, FileName As String, MyBlockDBCopy As Integer

        MyBlockDBCopy = GetSetting("Cars-Management", "Settings", "AUTODBSAVE", -1)

        Try
            ' Copies only when DBCopy is 1; a missing setting reads as 0. When the copy fails, the
            ' Catch shows the message and sets DBCopy to 0, turning off later copies.
            If CInt(GetSetting("Cars-Management", "Settings", "DBCopy", "0")) = 1 Then
                ' The database in use: the setting DBPfad, or the default one beside the program.
                sDbPath = MainCLS.GetDBPfad()

                ' When C:\TMP does not exist, it is created and the file is copied into it, with
                ' the trailing backslash keeping the file's own name. Otherwise the name is cut
                ' from the path explicitly. In both cases an existing copy is overwritten.
                If fs.FileExists(sDbPath) Then
                    If fs.FolderExists("C:\TMP") = False Then
                        fs.CreateFolder("C:\TMP")
                        fs.CopyFile(sDbPath, "C:\TMP\", True)
                    Else
                        ' Splits on both kinds of slash and keeps the last part, so
                        ' "D:\Daten\cars.mdb" gives "cars.mdb".
                        Fld = sDbPath.Split("\"c, "/"c)
                        FileName = Fld(Fld.length - 1)
                        fs.CopyFile(sDbPath, "C:\TMP\" & FileName, True)
                    End If
                End If

            End If
        Catch ex As Exception
            ' The text shown after the error message is label 457 in the current language.
            MsgBox(ex.Message & vbCrLf & MyNSLabels.GetItem(457, cSettings.SprachID))
            SaveSetting("Cars-Management", "Settings", "DBCopy", 0)
        End Try


    End Sub

    ''' <summary>
    ''' Returns FldName or the box's text followed by ", ", depending on GetFieldName, but only when
    ''' the box is not empty; an empty box returns Nothing. For example, the text "Bern" with
    ''' GetFieldName False gives "Bern, ".
    ''' </summary>
    Public Function CheckFieldValue(GetFieldName As Boolean, FldName As String, Fld As TextBox)
        If GetFieldName = True Then
            If Fld.Text <> "" Then
                CheckFieldValue = FldName
            End If
        Else
            If Fld.Text <> "" Then
                CheckFieldValue = Fld.Text & ", "
            End If
        End If
    End Function

    Public Sub SetChristmasEvenings(ByVal Monthv As MonthView, StartDate As Date, Years As Integer)
        Dim i As Integer
        Dim Evening, Christmas, Stephanstag As Date
        Dim ColorString As String, HolidayChristmasEveningColor, HolidayChristmasEveningBackColor, HolidayChristmasColor,
        HolidayChristmasBackColor, HolidayStephanstagColor, HolidayStephanstagBackColor As Color

        ' Each colour is stored in the registry as the decimal text of its ARGB integer. The
        ' defaults are the ARGB values of named colours in the same form, so Integer.Parse reads
        ' either one back.
        ColorString = GetSetting("Cars-Management", "Settings", "Weinachtsabend-Label", Color.OrangeRed.ToArgb.ToString)
        HolidayChristmasEveningColor = Color.FromArgb(Integer.Parse(ColorString))

        ColorString = GetSetting("Cars-Management", "Settings", "Weinachtsabend", Color.LemonChiffon.ToArgb.ToString)
        HolidayChristmasEveningBackColor = Color.FromArgb(Integer.Parse(ColorString))

        ColorString = GetSetting("Cars-Management", "Settings", "Weinachten-Label", Color.Orange.ToArgb.ToString)
        HolidayChristmasColor = Color.FromArgb(Integer.Parse(ColorString))

        ColorString = GetSetting("Cars-Management", "Settings", "Weinachten", Color.LemonChiffon.ToArgb.ToString)
        HolidayChristmasBackColor = Color.FromArgb(Integer.Parse(ColorString))

        ColorString = GetSetting("Cars-Management", "Settings", "Stephanstag-Label", Color.Orange.ToArgb.ToString)
        HolidayStephanstagColor = Color.FromArgb(Integer.Parse(ColorString))

        ColorString = GetSetting("Cars-Management", "Settings", "Stephanstag", Color.LightGreen.ToArgb.ToString)
        HolidayStephanstagBackColor = Color.FromArgb(Integer.Parse(ColorString))


        ' Years is inclusive, so Years + 1 runs are marked. Each date is built as text
        ' "24.12.yyyy" from StartDate's year and parsed by CDate, which expects a
        ' day.month.year culture.
        For i = 0 To Years
            Evening = DateAdd("yyyy", i, CDate("24.12." & StartDate.ToString("yyyy")))
            ' Christmas Day and the next day follow from the eve by adding one day each, so 24.12.
            ' gives 25.12. and 26.12. of the same year.
            Christmas = DateAdd("d", 1, Evening)
            Stephanstag = DateAdd("d", 1, Christmas)
            Monthv.AddHoliday(Evening, HolidayChristmasEveningColor)
            Monthv.AddHolidayBackgrnd(Evening, HolidayChristmasEveningBackColor)
            Monthv.AddHoliday(Christmas, HolidayChristmasColor)
            Monthv.AddHolidayBackgrnd(Christmas, HolidayChristmasBackColor)
            Monthv.AddHoliday(Stephanstag, HolidayStephanstagColor)
            Monthv.AddHolidayBackgrnd(Stephanstag, HolidayStephanstagBackColor)
        Next i

    End Sub

    ''' <summary>
    ''' Stores each custom colour under sFrom followed by its index (sFrom0, sFrom1, …), so each
    ''' caller keeps its own set.
    ''' </summary>
    Public Sub SaveColors(dlg As ColorDialog, sFrom As String)
        For I = 0 To dlg.CustomColors.Length - 1
            SaveSetting("Cars-Management", "CustomColors", sFrom & CStr(I), dlg.CustomColors(I).ToString)
        Next I
    End Sub

    Public Sub LoadColors(dlg As ColorDialog, sfrom As String)
        ' Reads back exactly 16 entries, indices 0 to 15; a missing entry reads as -1. The filled
        ' array is then assigned to the dialog as a whole.
        Dim Val As String, MyCol(15) As Integer, I As Integer

        For I = 0 To 15
            Val = GetSetting("Cars-Management", "CustomColors", sfrom & CStr(I), "-1")
            MyCol(I) = Integer.Parse(Val)
        Next I

        dlg.CustomColors = MyCol

    End Sub

    Public Property TerminColor As Color
        Get
            Return MyTerminColor
        End Get
        Set(value As Color)
            MyTerminColor = value
        End Set
    End Property

    ''' <summary>
    ''' Formats a number with two decimals and the de-CH group separator, whatever the user's
    ''' culture. DBNull leaves the result unset, so Nothing is returned.
    ''' </summary>
    Public Function FormatCurrency(Val) As String
        If Val Is DBNull.Value Then

        Else
            FormatCurrency = CDbl(Val).ToString("N2", CultureInfo.GetCultureInfo("de-CH"))
        End If
    End Function

    Public Property IsMain As Boolean
        Get
            Return MyIsMain
        End Get
        Set(value As Boolean)
            MyIsMain = value
        End Set
    End Property
    ''' <summary>
    ''' Rounds to the nearest 0.05 by counting twentieths. For example, 12.37 / 0.05 = 247.4 rounds
    ''' to 247, giving 12.35, while 12.375 / 0.05 = 247.5 rounds away from zero to 248, giving
    ''' 12.40.
    ''' </summary>
    Public Function RundeAuf5Rappen(ByVal betrag As Decimal) As Decimal
        Return System.Math.Round(betrag / 0.05D, 0, System.MidpointRounding.AwayFromZero) * 0.05D
    End Function


#End Region

End Module

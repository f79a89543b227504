' STAND-IN for the calendar control library (Calendar, CalendarItem, MonthView, CalendarHighlightRange and
' CalendarColorTable in namespace System.Windows.Forms.Calendar), which can't be had here: a Calendar that paints
' the items of its view range (ViewStart to ViewEnd) as days with a time scale (up to 7 days) or as a month
' grid, a click selecting an item, its text edited in place, and a MonthView month grid with its arrows,
' selection and holiday colours.
' Only the members the program calls, plus the view range, the item looks and the selection that its calendar
' code sets and reads.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.Calendar
    ' Working hours of a weekday; the Calendar paints them lighter.
    Public Class CalendarHighlightRange
        Public Property DayOfWeek As DayOfWeek
        Public Property StartTime As TimeSpan
        Public Property EndTime As TimeSpan
    End Class

    Public Class CalendarColorTable
        ' "#RRGGBB" (or "RRGGBB") to a Color.
        Public Shared Function FromHex(ByVal hex As String) As Color
            Dim h As String = hex.Trim().TrimStart("#"c)
            Return Color.FromArgb(Convert.ToInt32(h.Substring(0, 2), 16), Convert.ToInt32(h.Substring(2, 2), 16), Convert.ToInt32(h.Substring(4, 2), 16))
        End Function
    End Class

    ' Where an item's Image sits in the item.
    Public Enum CalendarItemImageAlign
        North
        East
        South
        West
    End Enum

    Public Class CalendarItem
        Private ReadOnly _calendar As Calendar
        Private _start As Date
        Private _end As Date
        Private _text As String = ""
        Private _back As Color = Color.Empty
        Private _pattern As HatchStyle
        Private _patternColor As Color = Color.Empty
        Private _image As Image
        Private _imageAlign As CalendarItemImageAlign

        Public Sub New(ByVal cal As Calendar)
            _calendar = cal
        End Sub

        Public Property Tag As Object
        ' The project's own: the Termine ID, the item's id, and the reminder state.
        Public Property ExtID As Long
        Public Property id As Long
        Public Property Erinnerung As Boolean
        Public Property RemindAt As Date
        Public Property RemindAtSet As Boolean
        Public Property RemindIn As Integer
        Public Property Reminded As Boolean

        Public Property StartDate As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value
                Changed()
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return _end
            End Get
            Set(value As Date)
                _end = value
                Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property

        ' Fill colour; Color.Empty paints the calendar's default.
        Public Property BackgroundColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                Changed()
            End Set
        End Property

        ' Hatch pattern over the fill, painted in PatternColor; Color.Empty paints no pattern.
        Public Property Pattern As HatchStyle
            Get
                Return _pattern
            End Get
            Set(value As HatchStyle)
                _pattern = value
                Changed()
            End Set
        End Property

        Public Property PatternColor As Color
            Get
                Return _patternColor
            End Get
            Set(value As Color)
                _patternColor = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Changed()
            End Set
        End Property

        Public Property ImageAlign As CalendarItemImageAlign
            Get
                Return _imageAlign
            End Get
            Set(value As CalendarItemImageAlign)
                _imageAlign = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If _calendar IsNot Nothing Then _calendar.Invalidate()
        End Sub
    End Class

    ' The Calendar's items; a change repaints it.
    Public Class CalendarItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of CalendarItem)
        Private ReadOnly _owner As Calendar

        Friend Sub New(owner As Calendar)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As CalendarItem)
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As CalendarItem)
            MyBase.SetItem(index, item)
            _owner.ItemsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.ItemsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.ItemsChanged()
        End Sub
    End Class

    Public Class Calendar
        Inherits System.Windows.Forms.ScrollableControl

        Private Const TimeColumnWidth As Integer = 50
        Private Shared ReadOnly DefaultItemColor As Color = Color.FromArgb(220, 235, 255)
        Private Shared ReadOnly LineColor As Color = Color.FromArgb(200, 213, 232)
        Private Shared ReadOnly OffHoursColor As Color = Color.FromArgb(232, 239, 248)
        Private Shared ReadOnly HeaderColor As Color = Color.FromArgb(222, 233, 248)
        Private Shared ReadOnly SelectionColor As Color = Color.FromArgb(190, 215, 245)

        Private _viewStart As Date = Date.Today
        Private _viewEnd As Date = Date.Today
        Private _timeScale As Integer = 30
        Private _selectedItem As CalendarItem
        Private _selStart As Date
        Private _selEnd As Date
        Private _pendingRow As Integer
        Private _editBox As TextBox
        Private _editItem As CalendarItem

        Public Property HighlightRanges As CalendarHighlightRange() = New CalendarHighlightRange() {}
        Public ReadOnly Property Items As CalendarItemCollection

        ' Raised when a click changes SelectedItem (Nothing after a click on no item).
        Public Event ItemSelected As EventHandler

        Public Sub New()
            Items = New CalendarItemCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            UpdateScrollSize()
        End Sub

        ' First and last day shown: up to 7 days show as day columns with a time scale, more as a month grid.
        Public Property ViewStart As Date
            Get
                Return _viewStart
            End Get
            Set(value As Date)
                _viewStart = value.Date
                If _viewEnd < _viewStart Then _viewEnd = _viewStart
                UpdateScrollSize()
                Invalidate()
            End Set
        End Property

        Public Property ViewEnd As Date
            Get
                Return _viewEnd
            End Get
            Set(value As Date)
                _viewEnd = value.Date
                If _viewStart > _viewEnd Then _viewStart = _viewEnd
                UpdateScrollSize()
                Invalidate()
            End Set
        End Property

        ' Minutes per row of the time scale (60, 30, 15, 10, 6, 5 …).
        Public Property TimeScale As Integer
            Get
                Return _timeScale
            End Get
            Set(value As Integer)
                ' This stub takes TimeScale as a plain Integer and accepts any value from 1 to 60,
                ' whereas the calendar library types it as the CalendarTimeScale enum, which names
                ' only the 60, 30, 15, 10, 6 and 5 minute scales.
                If value < 1 OrElse value > 60 Then Throw New ArgumentOutOfRangeException(NameOf(TimeScale))
                Dim top As Date = Date.MinValue.AddMinutes(TimeScrollPosition * _timeScale)
                _timeScale = value
                UpdateScrollSize()
                TimeScrollPosition = CInt(top.TimeOfDay.TotalMinutes) \ value
                Invalidate()
            End Set
        End Property

        ' The row of the time scale shown at the top (kept until the control is shown, when set before).
        Public Property TimeScrollPosition As Integer
            Get
                If Not IsHandleCreated Then Return _pendingRow
                Return -AutoScrollPosition.Y \ SlotHeight()
            End Get
            Set(value As Integer)
                _pendingRow = Math.Max(value, 0)
                If IsHandleCreated Then AutoScrollPosition = New Point(0, _pendingRow * SlotHeight())
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            BeginInvoke(New MethodInvoker(Sub() TimeScrollPosition = _pendingRow))
        End Sub

        ' The item selected by the last click, or Nothing.
        Public ReadOnly Property SelectedItem As CalendarItem
            Get
                Return _selectedItem
            End Get
        End Property

        ' The time slot (in the month grid: the day) of the last click.
        Public ReadOnly Property SelectionStart As Date
            Get
                Return _selStart
            End Get
        End Property

        Public ReadOnly Property SelectionEnd As Date
            Get
                Return _selEnd
            End Get
        End Property

        Friend Sub ItemsChanged()
            If _selectedItem IsNot Nothing AndAlso Not Items.Contains(_selectedItem) Then _selectedItem = Nothing
            Invalidate()
        End Sub

        Private Function DayCount() As Integer
            Return CInt((_viewEnd - _viewStart).TotalDays) + 1
        End Function

        Private Function IsMonthGrid() As Boolean
            Return DayCount() > 7
        End Function

        Private Function SlotHeight() As Integer
            Return Font.Height + 6
        End Function

        Private Function HeaderHeight() As Integer
            Return Font.Height + 10
        End Function

        Private Function SlotCount() As Integer
            Return (24 * 60 + _timeScale - 1) \ _timeScale
        End Function

        Private Sub UpdateScrollSize()
            If IsMonthGrid() Then
                AutoScrollMinSize = Size.Empty
            Else
                AutoScrollMinSize = New Size(0, HeaderHeight() + SlotCount() * SlotHeight())
            End If
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            UpdateScrollSize()
        End Sub

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Invalidate()
        End Sub

        ' The area that the days use (without the scroll bar).
        Private Function Area() As Rectangle
            Dim r As Rectangle = ClientRectangle
            If VScroll Then r.Width -= SystemInformation.VerticalScrollBarWidth
            Return r
        End Function

        ' Day columns: the x-range of day i.
        Private Function DayColumn(i As Integer) As Rectangle
            Dim a As Rectangle = Area()
            Dim w As Single = CSng(a.Width - TimeColumnWidth) / DayCount()
            Dim x0 As Integer = TimeColumnWidth + CInt(i * w)
            Return New Rectangle(x0, HeaderHeight(), TimeColumnWidth + CInt((i + 1) * w) - x0, a.Height - HeaderHeight())
        End Function

        ' Day columns: the y of a time of day (scrolled).
        Private Function TimeY(t As TimeSpan) As Integer
            Return HeaderHeight() + AutoScrollPosition.Y + CInt(t.TotalMinutes / _timeScale * SlotHeight())
        End Function

        ' Month grid: the cell of day i.
        Private Function DayCell(i As Integer) As Rectangle
            Dim a As Rectangle = Area()
            Dim rows As Integer = (DayCount() + 6) \ 7
            Dim w As Single = CSng(a.Width) / 7, h As Single = CSng(a.Height - HeaderHeight()) / rows
            Dim c As Integer = i Mod 7, r As Integer = i \ 7
            Dim x0 As Integer = CInt(c * w), y0 As Integer = HeaderHeight() + CInt(r * h)
            Return New Rectangle(x0, y0, CInt((c + 1) * w) - x0, HeaderHeight() + CInt((r + 1) * h) - y0)
        End Function

        Private Function ItemsOn(day As Date) As List(Of CalendarItem)
            Dim list As New List(Of CalendarItem)
            For Each it As CalendarItem In Items
                If it.StartDate < day.AddDays(1) AndAlso (it.EndDate > day OrElse it.StartDate >= day) Then list.Add(it)
            Next
            list.Sort(Function(a, b) a.StartDate.CompareTo(b.StartDate))
            Return list
        End Function

        ' Where each shown item is painted (an item over several days has one place per day).
        Private Function ItemPlaces() As List(Of KeyValuePair(Of CalendarItem, Rectangle))
            Dim places As New List(Of KeyValuePair(Of CalendarItem, Rectangle))
            For i As Integer = 0 To DayCount() - 1
                Dim day As Date = _viewStart.AddDays(i)
                Dim list As List(Of CalendarItem) = ItemsOn(day)
                If IsMonthGrid() Then
                    Dim cell As Rectangle = DayCell(i)
                    Dim lineH As Integer = Font.Height + 2
                    Dim y As Integer = cell.Top + lineH + 2
                    For Each it As CalendarItem In list
                        If y + lineH > cell.Bottom Then Exit For
                        places.Add(New KeyValuePair(Of CalendarItem, Rectangle)(it, New Rectangle(cell.Left + 2, y, cell.Width - 4, lineH)))
                        y += lineH + 1
                    Next
                Else
                    ' Items that overlap share the column side by side.
                    Dim col As Rectangle = DayColumn(i)
                    Dim lanes As New List(Of Date)
                    Dim lane As New Dictionary(Of CalendarItem, Integer)
                    For Each it As CalendarItem In list
                        Dim n As Integer = lanes.FindIndex(Function(e) e <= it.StartDate)
                        If n < 0 Then
                            lanes.Add(it.EndDate)
                            n = lanes.Count - 1
                        Else
                            lanes(n) = it.EndDate
                        End If
                        lane(it) = n
                    Next
                    For Each it As CalendarItem In list
                        Dim s As Date = If(it.StartDate < day, day, it.StartDate)
                        Dim e As Date = If(it.EndDate > day.AddDays(1), day.AddDays(1), it.EndDate)
                        Dim y1 As Integer = TimeY(s - day), y2 As Integer = Math.Max(TimeY(e - day), y1 + SlotHeight() \ 2)
                        Dim w As Integer = (col.Width - 6) \ lanes.Count
                        places.Add(New KeyValuePair(Of CalendarItem, Rectangle)(it, New Rectangle(col.Left + 2 + lane(it) * w, y1, w - 1, y2 - y1)))
                    Next
                End If
            Next
            Return places
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            If IsMonthGrid() Then PaintMonthGrid(g) Else PaintDays(g)
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintDays(g As Graphics)
            Dim a As Rectangle = Area()
            Dim slotH As Integer = SlotHeight()
            Using line As New Pen(LineColor), hourLine As New Pen(ControlPaint.Dark(LineColor, 0.1F)),
                  off As New SolidBrush(OffHoursColor), sel As New SolidBrush(SelectionColor)
                For i As Integer = 0 To DayCount() - 1
                    Dim day As Date = _viewStart.AddDays(i)
                    Dim col As Rectangle = DayColumn(i)
                    ' Hours outside the day's highlight ranges are darker.
                    g.FillRectangle(off, col.Left, TimeY(TimeSpan.Zero), col.Width, TimeY(TimeSpan.FromDays(1)) - TimeY(TimeSpan.Zero))
                    If HighlightRanges IsNot Nothing Then
                        For Each hr As CalendarHighlightRange In HighlightRanges
                            If hr IsNot Nothing AndAlso hr.DayOfWeek = day.DayOfWeek Then
                                Using b As New SolidBrush(BackColor)
                                    g.FillRectangle(b, col.Left, TimeY(hr.StartTime), col.Width, TimeY(hr.EndTime) - TimeY(hr.StartTime))
                                End Using
                            End If
                        Next
                    End If
                    If _selEnd > _selStart AndAlso _selStart.Date = day AndAlso (_selEnd - _selStart).TotalDays < 1 Then
                        g.FillRectangle(sel, col.Left, TimeY(_selStart.TimeOfDay), col.Width, TimeY((_selEnd - day)) - TimeY(_selStart.TimeOfDay))
                    End If
                    g.DrawLine(line, col.Left, col.Top, col.Left, a.Bottom)
                Next
                ' Rows of the time scale, with the times in the left column
                For s As Integer = 0 To SlotCount()
                    Dim t As TimeSpan = TimeSpan.FromMinutes(s * _timeScale)
                    Dim y As Integer = TimeY(t)
                    If y < HeaderHeight() - slotH OrElse y > a.Bottom Then Continue For
                    Dim onHour As Boolean = t.Minutes = 0
                    g.DrawLine(If(onHour, hourLine, line), If(onHour, 0, TimeColumnWidth - 10), y, a.Right, y)
                    If s < SlotCount() AndAlso (onHour OrElse _timeScale >= 30 OrElse slotH >= Font.Height + 6) Then
                        TextRenderer.DrawText(g, New Date(t.Ticks).ToString("HH:mm"), Font, New Rectangle(0, y, TimeColumnWidth - 4, slotH),
                                              If(onHour, ForeColor, SystemColors.GrayText), TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
                    End If
                Next
            End Using

            For Each p As KeyValuePair(Of CalendarItem, Rectangle) In ItemPlaces()
                PaintItem(g, p.Key, p.Value, True)
            Next

            ' Day headers stay on top while the times scroll.
            Using hb As New SolidBrush(HeaderColor), line As New Pen(LineColor)
                g.FillRectangle(hb, 0, 0, a.Width, HeaderHeight())
                For i As Integer = 0 To DayCount() - 1
                    Dim day As Date = _viewStart.AddDays(i)
                    Dim col As Rectangle = DayColumn(i)
                    Dim h As New Rectangle(col.Left, 0, col.Width, HeaderHeight())
                    If day = Date.Today Then
                        Using tb As New SolidBrush(ControlPaint.Light(Color.Orange, 0.8F))
                            g.FillRectangle(tb, h)
                        End Using
                    End If
                    g.DrawRectangle(line, h.Left, h.Top, h.Width, h.Height - 1)
                    TextRenderer.DrawText(g, day.ToString("ddd dd.MM."), Font, h, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                Next
            End Using
        End Sub

        ' A weekday with highlight ranges (working hours) is a working day.
        Private Function HasHighlight(d As DayOfWeek) As Boolean
            Return HighlightRanges IsNot Nothing AndAlso HighlightRanges.Any(Function(hr) hr IsNot Nothing AndAlso hr.DayOfWeek = d)
        End Function

        Private Sub PaintMonthGrid(g As Graphics)
            Dim a As Rectangle = Area()
            Using hb As New SolidBrush(HeaderColor), line As New Pen(LineColor), sel As New SolidBrush(SelectionColor), off As New SolidBrush(OffHoursColor)
                g.FillRectangle(hb, 0, 0, a.Width, HeaderHeight())
                For c As Integer = 0 To 6
                    Dim cell As Rectangle = DayCell(c)
                    TextRenderer.DrawText(g, _viewStart.AddDays(c).ToString("dddd"), Font, New Rectangle(cell.Left, 0, cell.Width, HeaderHeight()), ForeColor,
                                          TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                Next
                For i As Integer = 0 To DayCount() - 1
                    Dim day As Date = _viewStart.AddDays(i)
                    Dim cell As Rectangle = DayCell(i)
                    If _selStart.Date = day AndAlso _selEnd > _selStart Then
                        g.FillRectangle(sel, cell)
                    ElseIf Not HasHighlight(day.DayOfWeek) Then
                        g.FillRectangle(off, cell)
                    End If
                    g.DrawRectangle(line, cell)
                    Dim num As String = If(day.Day = 1 OrElse i = 0, day.ToString("d. MMM"), day.Day.ToString())
                    Using f As New Font(Font, If(day = Date.Today, FontStyle.Bold, FontStyle.Regular))
                        TextRenderer.DrawText(g, num, f, New Rectangle(cell.Left + 2, cell.Top + 1, cell.Width - 4, Font.Height + 2),
                                              If(day = Date.Today, Color.DarkOrange, ForeColor), TextFormatFlags.Left Or TextFormatFlags.Top)
                    End Using
                Next
            End Using
            For Each p As KeyValuePair(Of CalendarItem, Rectangle) In ItemPlaces()
                PaintItem(g, p.Key, p.Value, False)
            Next
        End Sub

        ' An item: fill, pattern, image at its side, then the start time and text.
        Private Sub PaintItem(g As Graphics, it As CalendarItem, r As Rectangle, dayColumns As Boolean)
            If r.Width < 2 OrElse r.Height < 2 Then Return
            Dim back As Color = If(it.BackgroundColor = Color.Empty, DefaultItemColor, it.BackgroundColor)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, r)
            End Using
            If it.PatternColor <> Color.Empty Then
                Using hb As New HatchBrush(it.Pattern, it.PatternColor, Color.Transparent)
                    g.FillRectangle(hb, r)
                End Using
            End If
            Dim textRect As Rectangle = Rectangle.Inflate(r, -3, -1)
            If it.Image IsNot Nothing Then
                Dim s As Integer = Math.Max(Math.Min(Math.Min(it.Image.Width, it.Image.Height), Math.Min(r.Width, r.Height) - 4), 1)
                Dim ir As Rectangle
                Select Case it.ImageAlign
                    Case CalendarItemImageAlign.North
                        ir = New Rectangle(r.Left + (r.Width - s) \ 2, r.Top + 2, s, s)
                        textRect = New Rectangle(textRect.Left, ir.Bottom + 1, textRect.Width, Math.Max(r.Bottom - ir.Bottom - 2, 0))
                    Case CalendarItemImageAlign.South
                        ir = New Rectangle(r.Left + (r.Width - s) \ 2, r.Bottom - s - 2, s, s)
                        textRect = New Rectangle(textRect.Left, textRect.Top, textRect.Width, Math.Max(ir.Top - textRect.Top - 1, 0))
                    Case CalendarItemImageAlign.East
                        ir = New Rectangle(r.Right - s - 2, r.Top + (r.Height - s) \ 2, s, s)
                        textRect = New Rectangle(textRect.Left, textRect.Top, Math.Max(ir.Left - textRect.Left - 1, 0), textRect.Height)
                    Case Else
                        ir = New Rectangle(r.Left + 2, r.Top + (r.Height - s) \ 2, s, s)
                        textRect = New Rectangle(ir.Right + 2, textRect.Top, Math.Max(r.Right - ir.Right - 4, 0), textRect.Height)
                End Select
                g.DrawImage(it.Image, ir)
            End If
            Dim selected As Boolean = it Is _selectedItem
            Using p As New Pen(If(selected, Color.Navy, ControlPaint.Dark(back, 0.2F)), If(selected, 2, 1))
                g.DrawRectangle(p, r.Left, r.Top, r.Width - 1, r.Height - 1)
            End Using
            If textRect.Width > 0 AndAlso textRect.Height > 0 Then
                Dim flags As TextFormatFlags = TextFormatFlags.Left Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
                If dayColumns Then flags = flags Or TextFormatFlags.WordBreak Else flags = flags Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine
                TextRenderer.DrawText(g, it.StartDate.ToString("HH:mm") & " " & it.Text, Font, textRect, Color.Black, flags)
            End If
        End Sub

        ' The item's text is edited in a box over the item (when it is shown): Enter or leaving the box
        ' keeps the text, Esc drops it.
        Public Sub EditItem(ByVal item As CalendarItem)
            Dim place As KeyValuePair(Of CalendarItem, Rectangle) = ItemPlaces().FirstOrDefault(Function(p) p.Key Is item)
            If place.Key Is Nothing Then Return
            EndEdit(False)
            _editItem = item
            _editBox = New TextBox With {.Text = item.Text, .Bounds = place.Value}
            AddHandler _editBox.KeyDown, Sub(s, e)
                                             If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                                                 e.SuppressKeyPress = True
                                                 EndEdit(e.KeyCode = Keys.Enter)
                                             End If
                                         End Sub
            AddHandler _editBox.Leave, Sub() EndEdit(True)
            Controls.Add(_editBox)
            _editBox.Focus()
            _editBox.SelectAll()
        End Sub

        Private Sub EndEdit(ByVal keep As Boolean)
            If _editBox Is Nothing Then Return
            Dim box As TextBox = _editBox
            _editBox = Nothing
            If keep Then _editItem.Text = box.Text
            Controls.Remove(box)
            box.Dispose()
        End Sub

        ' A click (any button) selects the item under the pointer, and the time slot or day there.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            Dim hit As CalendarItem = Nothing
            Dim places As List(Of KeyValuePair(Of CalendarItem, Rectangle)) = ItemPlaces()
            For i As Integer = places.Count - 1 To 0 Step -1
                If places(i).Value.Contains(e.Location) Then hit = places(i).Key : Exit For
            Next
            For i As Integer = 0 To DayCount() - 1
                Dim day As Date = _viewStart.AddDays(i)
                If IsMonthGrid() Then
                    If DayCell(i).Contains(e.Location) Then _selStart = day : _selEnd = day.AddDays(1)
                ElseIf e.Y >= HeaderHeight() AndAlso DayColumn(i).Contains(e.Location) Then
                    Dim slot As Integer = (e.Y - HeaderHeight() - AutoScrollPosition.Y) \ SlotHeight()
                    _selStart = day.AddMinutes(slot * _timeScale)
                    _selEnd = _selStart.AddMinutes(_timeScale)
                End If
            Next
            Dim changed As Boolean = hit IsNot _selectedItem
            _selectedItem = hit
            Invalidate()
            If changed Then RaiseEvent ItemSelected(Me, EventArgs.Empty)
            MyBase.OnMouseDown(e)
        End Sub
    End Class

    ' A month grid with arrows to step the months; a click selects a day (SelectionStart/SelectionEnd).
    Public Class MonthView
        Inherits System.Windows.Forms.Control

        Private ReadOnly _holidayText As New Dictionary(Of Date, Color)
        Private ReadOnly _holidayBack As New Dictionary(Of Date, Color)
        Private _month As New Date(Date.Today.Year, Date.Today.Month, 1)
        Private _selStart As Date = Date.Today
        Private _selEnd As Date = Date.Today
        Private _hotArrow As Integer

        Public Property ArrowsColor As Color = SystemColors.Window
        Public Property ArrowsSelectedColor As Color = Color.Gold
        Public Property DayBackgroundColor As Color = Color.Empty
        Public Property DayGrayedText As Color = SystemColors.GrayText
        Public Property DaySelectedBackgroundColor As Color = SystemColors.Highlight
        Public Property DaySelectedColor As Color = SystemColors.WindowText
        Public Property DaySelectedTextColor As Color = SystemColors.HighlightText
        Public Property ItemPadding As Padding = New Padding(2)
        Public Property MonthTitleColor As Color = SystemColors.ActiveCaption
        Public Property MonthTitleColorInactive As Color = SystemColors.InactiveCaption
        Public Property MonthTitleTextColor As Color = SystemColors.ActiveCaptionText
        Public Property MonthTitleTextColorInactive As Color = SystemColors.InactiveCaptionText
        Public Property TodayBorderColor As Color = Color.Red
        Public Property WorkWeekEnd As DayOfWeek = DayOfWeek.Friday
        Public Property WorkWeekStart As DayOfWeek = DayOfWeek.Monday

        Public Event SelectionChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
        End Sub

        ' The first selected day; setting it shows its month.
        Public Property SelectionStart As Date
            Get
                Return _selStart
            End Get
            Set(value As Date)
                SetSelection(value.Date, If(_selEnd < value.Date, value.Date, _selEnd))
            End Set
        End Property

        Public Property SelectionEnd As Date
            Get
                Return _selEnd
            End Get
            Set(value As Date)
                SetSelection(If(_selStart > value.Date, value.Date, _selStart), value.Date)
            End Set
        End Property

        ' The day's number shows in this colour.
        Public Sub AddHoliday(ByVal d As Date, ByVal c As Color)
            _holidayText(d.Date) = c
            Invalidate()
        End Sub

        ' The day's cell has this background.
        Public Sub AddHolidayBackgrnd(ByVal d As Date, ByVal c As Color)
            _holidayBack(d.Date) = c
            Invalidate()
        End Sub

        Private Sub SetSelection(s As Date, e As Date)
            Dim changed As Boolean = s <> _selStart OrElse e <> _selEnd
            _selStart = s
            _selEnd = e
            _month = New Date(s.Year, s.Month, 1)
            Invalidate()
            If changed Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Function TitleHeight() As Integer
            Return Font.Height + 8
        End Function

        Private Function CellSize() As Size
            Return New Size(Math.Max((Width - ItemPadding.Horizontal) \ 7, 1), Font.Height + 6)
        End Function

        Private Function FirstShownDay() As Date
            Dim first As DayOfWeek = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
            Return _month.AddDays(-((7 + _month.DayOfWeek - first) Mod 7))
        End Function

        ' The cell of the i-th shown day (0 to 41), below the title and the day names.
        Private Function Cell(i As Integer) As Rectangle
            Dim cs As Size = CellSize()
            Return New Rectangle(ItemPadding.Left + (i Mod 7) * cs.Width, TitleHeight() + cs.Height + (i \ 7) * cs.Height, cs.Width, cs.Height)
        End Function

        ' -1: the left arrow, 1: the right arrow.
        Private Function Arrow(side As Integer) As Rectangle
            Dim h As Integer = TitleHeight()
            Return If(side < 0, New Rectangle(2, 0, h, h), New Rectangle(Width - h - 2, 0, h, h))
        End Function

        Private Function IsWorkDay(d As DayOfWeek) As Boolean
            If WorkWeekStart <= WorkWeekEnd Then Return d >= WorkWeekStart AndAlso d <= WorkWeekEnd
            Return d >= WorkWeekStart OrElse d <= WorkWeekEnd
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim active As Boolean = ContainsFocus
            Dim th As Integer = TitleHeight()
            Using tb As New SolidBrush(If(active, MonthTitleColor, MonthTitleColorInactive))
                g.FillRectangle(tb, 0, 0, Width, th)
            End Using
            TextRenderer.DrawText(g, _month.ToString("MMMM yyyy"), Font, New Rectangle(0, 0, Width, th),
                                  If(active, MonthTitleTextColor, MonthTitleTextColorInactive), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each side As Integer In {-1, 1}
                Dim r As Rectangle = Arrow(side)
                Dim cx As Integer = r.Left + r.Width \ 2, cy As Integer = r.Top + r.Height \ 2
                Using ab As New SolidBrush(If(_hotArrow = side, ArrowsSelectedColor, ArrowsColor))
                    g.FillPolygon(ab, New Point() {New Point(cx - 4 * side, cy - 5), New Point(cx + 4 * side, cy), New Point(cx - 4 * side, cy + 5)})
                End Using
            Next
            g.SmoothingMode = SmoothingMode.None

            Dim cs As Size = CellSize()
            Dim first As Date = FirstShownDay()
            For c As Integer = 0 To 6
                Dim r As New Rectangle(ItemPadding.Left + c * cs.Width, th, cs.Width, cs.Height)
                TextRenderer.DrawText(g, Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetShortestDayName(first.AddDays(c).DayOfWeek), Font, r,
                                      DayGrayedText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            For i As Integer = 0 To 41
                Dim d As Date = first.AddDays(i)
                Dim r As Rectangle = Cell(i)
                Dim selected As Boolean = d >= _selStart AndAlso d <= _selEnd
                Dim back As Color = Color.Empty
                If DayBackgroundColor <> Color.Empty Then back = DayBackgroundColor
                If Not IsWorkDay(d.DayOfWeek) Then back = ControlPaint.Light(SystemColors.Control)
                If _holidayBack.ContainsKey(d) Then back = _holidayBack(d)
                If selected Then back = DaySelectedBackgroundColor
                If back <> Color.Empty Then
                    Using b As New SolidBrush(back)
                        g.FillRectangle(b, r)
                    End Using
                End If
                If selected Then
                    Using p As New Pen(DaySelectedColor)
                        g.DrawRectangle(p, r.Left, r.Top, r.Width - 1, r.Height - 1)
                    End Using
                End If
                If d = Date.Today Then
                    Using p As New Pen(TodayBorderColor)
                        g.DrawRectangle(p, r.Left + 1, r.Top + 1, r.Width - 3, r.Height - 3)
                    End Using
                End If
                Dim fore As Color = ForeColor
                If d.Month <> _month.Month Then fore = DayGrayedText
                If _holidayText.ContainsKey(d) Then fore = _holidayText(d)
                If selected Then fore = DaySelectedTextColor
                TextRenderer.DrawText(g, d.Day.ToString(), Font, r, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            MyBase.OnPaint(e)
        End Sub

        ' A press on an arrow steps the month; on a day selects it (before Click is raised).
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            If e.Button = MouseButtons.Left Then
                If Arrow(-1).Contains(e.Location) Then
                    _month = _month.AddMonths(-1)
                    Invalidate()
                ElseIf Arrow(1).Contains(e.Location) Then
                    _month = _month.AddMonths(1)
                    Invalidate()
                Else
                    Dim first As Date = FirstShownDay()
                    For i As Integer = 0 To 41
                        If Cell(i).Contains(e.Location) Then SetSelection(first.AddDays(i), first.AddDays(i)) : Exit For
                    Next
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim hot As Integer = If(Arrow(-1).Contains(e.Location), -1, If(Arrow(1).Contains(e.Location), 1, 0))
            If hot <> _hotArrow Then _hotArrow = hot : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _hotArrow <> 0 Then _hotArrow = 0 : Invalidate()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub
    End Class
End Namespace

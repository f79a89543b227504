' STAND-IN for the outside library System.Windows.Forms.Calendar, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.Calendar
    Public Class CalendarHighlightRange
        Public Property DayOfWeek As DayOfWeek
        Public Property StartTime As TimeSpan
        Public Property EndTime As TimeSpan
    End Class
    Public Class CalendarColorTable
        Public Shared Function FromHex(ByVal hex As String) As Color
            Return Color.Empty
        End Function
    End Class
    Public Class Calendar
        Inherits System.Windows.Forms.ScrollableControl
        Public Property HighlightRanges As CalendarHighlightRange()
        Public Property TimeScrollPosition As Integer
    End Class
    Public Class MonthView
        Inherits System.Windows.Forms.ContainerControl
        Public Property ArrowsColor As Color
        Public Property ArrowsSelectedColor As Color
        Public Property DayBackgroundColor As Color
        Public Property DayGrayedText As Color
        Public Property DaySelectedBackgroundColor As Color
        Public Property DaySelectedColor As Color
        Public Property DaySelectedTextColor As Color
        Public Property ItemPadding As Padding
        Public Property MonthTitleColor As Color
        Public Property MonthTitleColorInactive As Color
        Public Property MonthTitleTextColor As Color
        Public Property MonthTitleTextColorInactive As Color
        Public Property TodayBorderColor As Color
        Public Property WorkWeekEnd As DayOfWeek
        Public Property WorkWeekStart As DayOfWeek
        Public Sub AddHoliday(ByVal d As Date, ByVal c As Color)
        End Sub
        Public Sub AddHolidayBackgrnd(ByVal d As Date, ByVal c As Color)
        End Sub
    End Class
    Public Class CalendarItem
        Public Sub New(ByVal cal As Calendar)
        End Sub
        Public Property StartDate As Date
        Public Property EndDate As Date
        Public Property Text As String
        Public Property Tag As Object
        Public Property ExtID As Long
        Public Property id As Long
        Public Property Erinnerung As Boolean
        Public Property RemindAt As Date
        Public Property RemindAtSet As Boolean
        Public Property RemindIn As Integer
        Public Property Reminded As Boolean
    End Class
End Namespace

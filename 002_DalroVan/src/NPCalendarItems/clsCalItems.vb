Namespace NPCalendarItems
    ''' <summary>
    ''' Carries a single value, its ID, stored as a Double.
    ''' </summary>
    Public Class clsCalItems
        Public Property ID As Double
    End Class
End Namespace

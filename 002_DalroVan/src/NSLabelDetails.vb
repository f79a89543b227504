Namespace NSLAbelDetails
    ''' <summary>
    ''' GetItem returns Englisch for SprachID 2, and Deutsch for any other.
    ''' </summary>
    Public Class clsLabelDetails
        Public Property Id As Long
        Public Property Deutsch As String
        Public Property Englisch As String
    End Class
End Namespace

Namespace NSLabels
    Public Class CLSLabels
        Public Function GetItem(ByVal LabelID As Long, ByVal SprachID As Integer) As String
            Return ""
        End Function
    End Class
End Namespace

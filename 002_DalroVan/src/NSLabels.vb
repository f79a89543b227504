Namespace NSLabels
    Public Class CLSLabels
        ''' <summary>
        ''' The text of a label from modMain.dict (table Sprachen): English for SprachID 2, German
        ''' otherwise. An id that is not in the table gives "", so a missing row leaves a blank text
        ''' instead of stopping the form.
        ''' </summary>
        Public Function GetItem(ByVal LabelID As Long, ByVal SprachID As Integer) As String
            Dim Details As NSLAbelDetails.clsLabelDetails = Nothing
            If Not dict.TryGetValue(LabelID, Details) Then Return ""
            If SprachID = 2 Then Return Details.Englisch
            Return Details.Deutsch
        End Function
    End Class
End Namespace

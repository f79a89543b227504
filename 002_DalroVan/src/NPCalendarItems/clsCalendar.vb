Namespace NPCalendarItems
''' <summary>
''' AddCalItem keeps the first item stored under an ID: a later item with the same ID is dropped
''' without error, so the ID has to be unique to replace an entry.
''' </summary>
Public Class clsCalendar

    Public dictCal As New Dictionary(Of Double, clsCalItems)

    Public Sub AddCalItem(ByVal cCalItem As clsCalItems)
        If Not dictCal.ContainsKey(cCalItem.ID) Then
            dictCal.Add(cCalItem.ID, cCalItem)
        End If
    End Sub

    Public Function FindItem(ByVal ID As Double) As clsCalItems
        Dim cThisItem As clsCalItems = Nothing

        If dictCal.Count = 0 Then FindItem = Nothing

        ' The result is set only when TryGetValue finds the ID, so an unknown ID or an empty
        ' dictionary returns Nothing.
        If dictCal.TryGetValue(ID, cThisItem) Then FindItem = cThisItem

    End Function

    Public Function CountItems() As Integer
        Return dictCal.Count
    End Function

    Public Sub RemoveCalItem(ByVal ID As Double)

        ' Removing an ID that is not present does nothing and raises no error.
        dictCal.Remove(ID)

    End Sub

    Public Sub ClearAll()
        dictCal.Clear()
    End Sub
End Class
End Namespace

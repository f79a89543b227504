' STAND-IN for the outside library Outlook, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Microsoft.Office.Interop.Outlook
    Public Enum OlItemType
        olMailItem = 0
    End Enum
    Public Class MailItem
        Public Property [To] As String
        Public Sub Display(Optional ByVal Modal As Object = Nothing)
        End Sub
    End Class
    Public Class Application
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return Nothing
        End Function
    End Class
End Namespace

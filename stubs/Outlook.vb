' STAND-IN for Microsoft Outlook (Microsoft.Office.Interop.Outlook), which can't be had here: only the members the program calls.
' A mail item's Display shows a plain new-mail window addressed to its recipient; nothing is sent.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Microsoft.Office.Interop.Outlook
    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Class MailItem
        Public Property [To] As String
        ''' <summary>Shows the new mail in a window of its own, modal when Modal is True.</summary>
        Public Sub Display(Optional ByVal Modal As Object = Nothing)
            Dim frm As New Form With {.Text = "Nachricht", .Width = 520, .Height = 360}
            Dim body As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical}
            Dim subject As New TextBox With {.Dock = DockStyle.Top}
            Dim recipient As New TextBox With {.Dock = DockStyle.Top, .Text = [To]}
            frm.Controls.Add(body)
            frm.Controls.Add(subject)
            frm.Controls.Add(New Label With {.Text = "Betreff:", .Dock = DockStyle.Top, .Height = 18})
            frm.Controls.Add(recipient)
            frm.Controls.Add(New Label With {.Text = "An:", .Dock = DockStyle.Top, .Height = 18})
            If Modal IsNot Nothing AndAlso CBool(Modal) Then frm.ShowDialog() Else frm.Show()
        End Sub
    End Class

    Public Class Application
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            If ItemType <> OlItemType.olMailItem Then Throw New ArgumentException("Only mail items can be created.")
            Return New MailItem
        End Function
    End Class
End Namespace

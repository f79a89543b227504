' STAND-IN for the outside library Scripting, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Scripting
    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return False
        End Function
        Public Function FolderExists(ByVal FolderSpec As String) As Boolean
            Return False
        End Function
        Public Function CreateFolder(ByVal Path As String) As Object
            Return Nothing
        End Function
        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, ByVal OverWriteFiles As Boolean)
        End Sub
    End Class
End Namespace

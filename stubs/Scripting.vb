' STAND-IN for the Windows scripting runtime (Scripting.FileSystemObject): the file members the program calls,
' doing the work through System.IO.
' Paths are mapped to this system before use: backslashes become the system's separator, and a Windows drive
' "X:\..." (which can't exist here) becomes the folder drive_x under the user's home folder, for instance
' C:\TMP\Fahrzeuge.accdb -> $HOME/drive_c/TMP/Fahrzeuge.accdb. As a Windows drive root always exists,
' CreateFolder also makes the missing folders above the new one.
Imports System.IO

Namespace Global.Scripting
    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return File.Exists(MapPath(FileSpec))
        End Function

        Public Function FolderExists(ByVal FolderSpec As String) As Boolean
            Return Directory.Exists(MapPath(FolderSpec))
        End Function

        Public Function CreateFolder(ByVal Path As String) As Object
            Return Directory.CreateDirectory(MapPath(Path))
        End Function

        ''' <summary>A destination ending in a backslash is a folder: the file keeps its name there.</summary>
        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, ByVal OverWriteFiles As Boolean)
            Dim src As String = MapPath(Source)
            Dim dest As String = MapPath(Destination)
            If Destination.EndsWith("\") OrElse Destination.EndsWith("/") Then dest = IO.Path.Combine(dest, IO.Path.GetFileName(src))
            File.Copy(src, dest, OverWriteFiles)
        End Sub

        Private Shared Function MapPath(ByVal WinPath As String) As String
            If IO.Path.DirectorySeparatorChar = "\"c Then Return WinPath
            Dim p As String = WinPath.Replace("\"c, "/"c)
            If p.Length >= 2 AndAlso Char.IsLetter(p(0)) AndAlso p(1) = ":"c Then
                p = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "drive_" & Char.ToLowerInvariant(p(0))) & "/" & p.Substring(2).TrimStart("/"c)
            End If
            Return p
        End Function
    End Class
End Namespace

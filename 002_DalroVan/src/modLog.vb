' Keeps one shared daily log file in a Log folder beside the executable. Callers open it first,
' collect lines with WriteGlobalLogText into the shared LogText buffer, flush that buffer with
' WriteIntoGlobalLogFile and close the file last.
Imports System.IO


Module modLog

    Public sw As StreamWriter
    Public LogText As String

    Public Sub OpenGlobalLogFile()
        Dim MyPathForUserData As String = Reflection.Assembly.GetExecutingAssembly().Location
        MyPathForUserData = MyPathForUserData.Substring(0, MyPathForUserData.LastIndexOf(Path.DirectorySeparatorChar) + 1) 'SubString
        MyPathForUserData = MyPathForUserData & "\Log"

        If Not Directory.Exists(MyPathForUserData) Then
            Directory.CreateDirectory(MyPathForUserData)
        End If

        ' One file per day, whatever the culture's date separator: dd_MM_yyyy__PW-Soft.log.
        Dim MyDateString As String = Date.Today.ToString("dd_MM_yyyy") & "__PW-Soft.log"
        ' Opened in append mode, so opening again on the same day adds to that day's file instead
        ' of replacing it.
        sw = New StreamWriter(MyPathForUserData & "\" & MyDateString, True, System.Text.Encoding.Default)

    End Sub
    Public Sub CloseGlobalLogFile()
        sw.Close()
        sw.Dispose()
        sw = Nothing
    End Sub

    Public Sub WriteIntoGlobalLogFile()
        Try
            sw.Write(LogText & vbCrLf)
        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message & vbCrLf & "Der Logeintrag konnte nicht geschrieben werden", MsgBoxStyle.Information, "Schreiben nicht möglich")
        End Try

    End Sub

    Public Sub WriteGlobalLogText(LogText As String)
        ' Qualified with the module name because the parameter LogText hides the field of the same
        ' name.
        modLog.LogText = modLog.LogText & LogText & vbCrLf
    End Sub

End Module

Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' A fresh database made from the program's own db/Fahrzeuge.sql in a temporary folder: the setting DBPfad
''' points at it and modMain.Conn is opened on it through clsMain, as the program does at its start.
''' </summary>
Public Class TestDb
    Public Shared Function Create() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dalrovan-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "Fahrzeuge.accdb")
        Dim Beilagen As String = Path.GetDirectoryName(GetType(TestDb).Assembly.Location)
        Dim script As String = IO.File.ReadAllText(Path.Combine(Beilagen, "Fahrzeuge.sql"))
        ' The logos that the shipped Hersteller rows name lie beside the program, as the build puts them there.
        Dim Logos As String = Path.Combine(Application.StartupPath, "Hersteller")
        Directory.CreateDirectory(Logos)
        For Each Logo As String In Directory.GetFiles(Path.Combine(Beilagen, "Hersteller"))
            If Not IO.File.Exists(Path.Combine(Logos, Path.GetFileName(Logo))) Then IO.File.Copy(Logo, Path.Combine(Logos, Path.GetFileName(Logo)))
        Next
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            Using cmd As New SqliteCommand(script, con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        SaveSetting("Cars-Management", "Settings", "DBPfad", file)
        If DalroVan.modMain.Conn.State <> Data.ConnectionState.Closed Then DalroVan.modMain.Conn.Close()
        DalroVan.modMain.MainCLS.OpenConnection()
        Return file
    End Function

    ''' <summary>
    ''' The default database db\Fahrzeuge.accdb beside the program (under the test runner, the runner's folder), made
    ''' from a fresh one when it is not there; Gemacht says so, for the test to remove it again.
    ''' </summary>
    Public Shared Function BeimProgramm(ByRef Gemacht As Boolean) As String
        Dim file As String = Path.Combine(Application.StartupPath, "db", "Fahrzeuge.accdb")
        Gemacht = Not IO.File.Exists(file)
        If Gemacht Then
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            IO.File.Copy(Create(), file)
        End If
        Return file
    End Function

    ''' <summary>Runs one statement on the test database directly, beside the program's connection.</summary>
    Public Shared Function Scalar(ByVal file As String, ByVal sql As String) As Object
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class

''' <summary>Clicks OK in the dialogs the code under test shows (message boxes, the folder dialog).</summary>
Friend Class DialogOK
    Implements IDisposable
    Private ReadOnly Clock As New Timer With {.Interval = 200}
    Public Sub New()
        AddHandler Clock.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal Then f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")?.PerformClick()
                                   Next
                               End Sub
        Clock.Start()
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class

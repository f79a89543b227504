Imports System.IO

Public Class ModMainTests
    <Fact>
    Public Sub RundeAuf5RappenRoundsToTheNearestFiveRappenMidpointsUp()
        ' 12.37 lies 0.02 from 12.35 and 0.03 from 12.40, so the nearer multiple of 0.05 wins.
        Assert.Equal(12.35D, DalroVan.modMain.RundeAuf5Rappen(12.37D))
        ' 12.375 is exactly 247.5 steps of 0.05, and the result 12.40 means the halfway step goes
        ' to 248.
        Assert.Equal(12.4D, DalroVan.modMain.RundeAuf5Rappen(12.375D))
    End Sub

    ''' <summary>Also under a culture that writes its dates with slashes.</summary>
    <Fact>
    Public Sub TheLogCollectsItsTextsIntoTodaysFileBesideTheProgram()
        ' The underscores in the format are literal, so the expected name stays the same under any
        ' culture's date separator.
        Dim Datei As String = Path.Combine(Path.GetDirectoryName(GetType(DalroVan.modLog).Assembly.Location), "Log", Date.Today.ToString("dd_MM_yyyy") & "__PW-Soft.log")
        If File.Exists(Datei) Then File.Delete(Datei)
        Dim Kultur As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' en-US writes its dates with slashes, so the log's own file name must not depend on the
        ' culture's separator.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            ' Clears texts left by earlier calls so that only this test's two lines reach the
            ' file.
            DalroVan.modLog.LogText = ""
            DalroVan.modLog.OpenGlobalLogFile()
            DalroVan.modLog.WriteGlobalLogText("erste Zeile")
            DalroVan.modLog.WriteGlobalLogText("zweite Zeile")
            DalroVan.modLog.WriteIntoGlobalLogFile()
            DalroVan.modLog.CloseGlobalLogFile()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
        ' The third, empty element means the file ends with an extra line break after the texts.
        Assert.Equal({"erste Zeile", "zweite Zeile", ""}, File.ReadAllLines(Datei, System.Text.Encoding.Default))
    End Sub
End Class

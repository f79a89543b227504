Imports DalroVan

''' <summary>
''' The database jobs of modMain and modSettings, through the program's own code on a fresh database.
''' </summary>
Public Class DatabaseTests
    <Fact>
    Public Sub LabelsAreReadFromSprachenAndGivenInBothLanguages()
        Dim file As String = TestDb.Create()
        If CLng(TestDb.Scalar(file, "Select Count(*) From Sprachen Where ID = 458")) = 0 Then
            TestDb.Scalar(file, "Insert Into Sprachen (ID, Deutsch, Englisch) Values (458, 'Termine', 'Appointments')")
        End If
        Dim Deutsch As String = TestDb.Scalar(file, "Select Deutsch From Sprachen Where ID = 458")
        Dim Englisch As String = TestDb.Scalar(file, "Select Englisch From Sprachen Where ID = 458")
        modMain.dict.Clear()
        modSettings.ReadAllLabelText()
        Assert.Equal(Deutsch, modMain.MyNSLabels.GetItem(458, 1))
        Assert.Equal(Englisch, modMain.MyNSLabels.GetItem(458, 2))
        Assert.Equal("", modMain.MyNSLabels.GetItem(9999, 1))
    End Sub
End Class

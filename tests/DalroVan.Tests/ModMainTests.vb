Public Class ModMainTests
    <Fact>
    Public Sub RundeAuf5RappenRoundsToTheNearestFiveRappenMidpointsUp()
        Assert.Equal(12.35D, DalroVan.modMain.RundeAuf5Rappen(12.37D))
        Assert.Equal(12.4D, DalroVan.modMain.RundeAuf5Rappen(12.375D))
    End Sub
End Class

Public Class JobTests
    Inherits Grid

    <Fact>
    Public Sub StartLoadsDataAndTotals()
        Dim f = Start("Sea Star|Tanker|5000|3000|3/O|25.03.2020|10.08.2020", "Ocean|Bulk|20000|8000|2/O|01.02.2021|15.06.2021")
        Assert.Equal({"Sea Star", "Ocean"}, Column("ShipName"))
        Assert.Equal({"4m 16d", "4m 15d"}, Column("ServicePeriod"))
        Assert.Equal("0 y.  9 m.  1 d.", f.GrandTotal.Text)
        Assert.Equal("SeaServiceCalculator 1.0.0    by Alex Morgan", f.Text)
    End Sub
End Class

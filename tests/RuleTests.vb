Public Class RuleTests
    Inherits Grid

    <Fact>
    Public Sub ServicePeriodCarriesDaysAndCountsAFirstOfMonthStartWhole()
        Assert.Equal("2m 16d", Table_GetDateSpanText(New Date(2022, 1, 10), New Date(2022, 3, 25)))
        Assert.Equal("3m 15d", Table_GetDateSpanText(New Date(2021, 3, 1), New Date(2021, 6, 15)))
        Assert.Equal("3m 15d", Table_GetDateSpanText(New Date(2020, 11, 1), New Date(2021, 2, 15)))
    End Sub

    <Fact>
    Public Sub RecordWithEmptyFirstCellsIsSavedAndLoadedAgain()
        Dim f = Start("||||C/O|15.12.2026|15.12.2026")
        SaveAllData()
        Assert.Equal("||||C/O|15.12.2026|15.12.2026|0m 1d", IO.File.ReadAllText(DataFile).TrimEnd())
        f.DGV1.Rows.Clear()
        f.ReadALLData()
        Assert.Equal({"C/O"}, Column("Rank"))
        Assert.Equal({""}, Column("ShipName"))
    End Sub
End Class

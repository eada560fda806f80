''' <summary>
''' Checks rules directly: service period text, totals that carry days and months, records that are
''' saved and reloaded, and text kept after a marker in a file.
''' </summary>
Public Class RuleTests
    Inherits Grid

    <Fact>
    Public Sub ServicePeriodCarriesDaysAndCountsAFirstOfMonthStartWhole()
        Assert.Equal("2m 16d", Table_GetDateSpanText(New Date(2022, 1, 10), New Date(2022, 3, 25)))
        ' A start on the 1st counts its month whole: 01.03 to 15.06 is March to May plus 15 June
        ' days.
        Assert.Equal("3m 15d", Table_GetDateSpanText(New Date(2021, 3, 1), New Date(2021, 6, 15)))
        Assert.Equal("3m 15d", Table_GetDateSpanText(New Date(2020, 11, 1), New Date(2021, 2, 15)))
    End Sub

    <Fact>
    Public Sub RecordWithEmptyFirstCellsIsSavedAndLoadedAgain()
        Dim f = Start("||||C/O|15.12.2026|15.12.2026")
        SaveAllData()
        ' Saving appends the period; the same start and end day counts as 0m 1d.
        Assert.Equal("||||C/O|15.12.2026|15.12.2026|0m 1d", IO.File.ReadAllText(DataFile).TrimEnd())
        f.DGV1.Rows.Clear()
        f.ReadALLData()
        Assert.Equal({"C/O"}, Column("Rank"))
        Assert.Equal({""}, Column("ShipName"))
    End Sub

    <Fact>
    Public Sub TotalsCarryDaysIntoMonthsAndMonthsIntoYears()
        Dim f = Start("Sea Star|Tanker|5000|3000|2/O|20.01.2020|09.07.2020", "Polar|Tanker|7000|4000|2/O|20.01.2021|09.08.2021")
        Assert.Equal({"5m 20d", "6m 20d"}, Column("ServicePeriod"))
        Assert.Equal("1 y.  0 m.  10 d.", f.GrandTotal.Text)
        f.DGV1.CurrentCell = f.DGV1.Rows(0).Cells(0)
        Assert.Equal("0 y.  5 m.  20 d.", GetTotal(f.DGV1, True))
    End Sub

    <Fact>
    Public Sub ResourceSavedAfterAMarkerIsReadBackAndReplaced()
        Dim file = DataFile & ".bin"
        IO.File.WriteAllText(file, "MZ program bytes")
        SaveResToFile(file, "first", "#RES#")
        Assert.Equal("first", ReadResFromFile(file, "#RES#"))
        SaveResToFile(file, "second", "#RES#")
        ' A second save replaces the text after the marker instead of adding another.
        Assert.Equal("MZ program bytes#RES#second", IO.File.ReadAllText(file))
        Dim missing As String = Nothing
        ' A missing file brings one prompt and an empty result.
        Assert.Equal(1, AnswerYes(Sub() missing = ReadResFromFile(file & ".missing", "#RES#")))
        Assert.Equal("", missing)
        IO.File.Delete(file)
    End Sub
End Class

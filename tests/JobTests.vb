Public Class JobTests
    Inherits Grid

    Private ReadOnly ThreeRecords As String() = {
        "Sea Star|Tanker|5000|3000|3/O|25.03.2020|10.08.2020",
        "Ocean|Bulk|20000|8000|2/O|01.02.2021|15.06.2021",
        "Polar|Tanker|7000|4000|2/O|10.01.2022|25.03.2022"}

    <Fact>
    Public Sub StartLoadsDataAndTotals()
        Dim f = Start("Sea Star|Tanker|5000|3000|3/O|25.03.2020|10.08.2020", "Ocean|Bulk|20000|8000|2/O|01.02.2021|15.06.2021")
        Assert.Equal({"Sea Star", "Ocean"}, Column("ShipName"))
        Assert.Equal({"4m 16d", "4m 15d"}, Column("ServicePeriod"))
        Assert.Equal("0 y.  9 m.  1 d.", f.GrandTotal.Text)
        Assert.Equal("SeaServiceCalculator 1.0.0    by Alex Morgan", f.Text)
    End Sub

    <Fact>
    Public Sub SelectionKeepsButtonsAndSelectedTotalInStep()
        Dim f = Start(ThreeRecords)
        SelectRow(1)
        Assert.True(f.btnEditSelectedRecord.Enabled)
        Assert.True(f.btnDeleteSelectedRecords.Enabled)
        Assert.Equal("0 y.  4 m.  15 d.", f.SelectedTotal.Text)
        SelectRow(2, addToSelection:=True)
        Assert.False(f.btnEditSelectedRecord.Enabled)
        Assert.True(f.btnDeleteSelectedRecords.Enabled)
        Assert.Equal("0 y.  7 m.  1 d.", f.SelectedTotal.Text)
    End Sub

    <Fact>
    Public Sub EditOverwritesTheSelectedRow()
        Dim f = Start(ThreeRecords)
        SelectRow(1)
        Dim shownName As String = Nothing
        AddHandler SeaServiceCalculator.My.Forms.Form2.Shown,
            Sub(sender, e)
                Dim dialog As Form2 = sender
                shownName = dialog.Text & ": " & dialog.cbShipName.Text & " " & dialog.dtEndDate.Value.ToString("dd.MM.yyyy")
                dialog.cbShipName.Text = "Ocean Star"
                dialog.dtEndDate.Value = New Date(2021, 8, 15)
                dialog.btnSave.PerformClick()
            End Sub
        f.btnEditSelectedRecord.PerformClick()
        Assert.Equal("Edit Record: Ocean 15.06.2021", shownName)
        Assert.Equal({"Sea Star", "Ocean Star", "Polar"}, Column("ShipName"))
        Assert.Equal("Ocean Star|Bulk|20000|8000|2/O|01.02.2021|15.08.2021|6m 15d", IO.File.ReadAllLines(DataFile)(1))
    End Sub

    <Fact>
    Public Sub DeleteAsksOnceForOneRowAndTwiceForSeveral()
        Dim f = Start(ThreeRecords)
        SelectRow(0)
        Assert.Equal(1, AnswerYes(Sub() f.btnDeleteSelectedRecords.PerformClick()))
        Assert.Equal({"Ocean", "Polar"}, Column("ShipName"))
        Assert.Equal("0 y.  7 m.  1 d.", f.GrandTotal.Text)
        Assert.Equal(2, IO.File.ReadAllLines(DataFile).Length)

        SelectRow(0)
        SelectRow(1, addToSelection:=True)
        Assert.Equal(2, AnswerYes(Sub() f.btnDeleteSelectedRecords.PerformClick()))
        Assert.Empty(Column("ShipName"))
        Assert.Equal("0 y.  0 m.  0 d.", f.GrandTotal.Text)
        Assert.Empty(IO.File.ReadAllLines(DataFile))
        Assert.False(f.btnDeleteSelectedRecords.Enabled)
    End Sub
End Class

''' <summary>
''' Drives the main form through its user actions and checks the grid, the totals, the buttons and
''' the data file after each one. Each test writes its records through Start, acts by clicking
''' buttons or raising mouse events, and reads results through Column, the total labels and the
''' file. Dialogs are filled and closed from Shown handlers attached before the click that opens
''' them.
''' </summary>
Public Class JobTests
    Inherits Grid

    Private ReadOnly ThreeRecords As String() = {
        "Sea Star|Tanker|5000|3000|3/O|25.03.2020|10.08.2020",
        "Ocean|Bulk|20000|8000|2/O|01.02.2021|15.06.2021",
        "Polar|Tanker|7000|4000|2/O|10.01.2022|25.03.2022"}

    <Fact>
    Public Sub StartLoadsDataAndTotals()
        Dim f = Start(ThreeRecords(0), ThreeRecords(1))
        Assert.Equal({"Sea Star", "Ocean"}, Column("ShipName"))
        Assert.Equal({"4m 16d", "4m 15d"}, Column("ServicePeriod"))
        ' 4m 16d plus 4m 15d is 8m 31d; the expected text carries 30 days into a month, giving 0
        ' y. 9 m. 1 d.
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
        ' With two rows selected Edit turns off while Delete stays on; 4m 15d plus 2m 16d is 6m
        ' 31d, carried to 7 m. 1 d.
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
        ' The assertions below rely on the dialog having been saved and closed by the time
        ' PerformClick returns.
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
        ' Row 1 is rewritten in place and gains the period as an eighth field: six whole months
        ' from 01.02 plus 1 to 15 August gives 6m 15d.
        Assert.Equal("Ocean Star|Bulk|20000|8000|2/O|01.02.2021|15.08.2021|6m 15d", IO.File.ReadAllLines(DataFile)(1))
    End Sub

    <Fact>
    Public Sub DeleteAsksOnceForOneRowAndTwiceForSeveral()
        Dim f = Start(ThreeRecords)
        SelectRow(0)
        ' One selected row brings one Yes/No prompt; Ocean's 4m 15d plus Polar's 2m 16d then
        ' totals 7 m. 1 d.
        Assert.Equal(1, AnswerYes(Sub() f.btnDeleteSelectedRecords.PerformClick()))
        Assert.Equal({"Ocean", "Polar"}, Column("ShipName"))
        Assert.Equal("0 y.  7 m.  1 d.", f.GrandTotal.Text)
        Assert.Equal(2, IO.File.ReadAllLines(DataFile).Length)

        SelectRow(0)
        SelectRow(1, addToSelection:=True)
        ' Two selected rows bring two prompts; with every row gone the file is empty and Delete is
        ' disabled.
        Assert.Equal(2, AnswerYes(Sub() f.btnDeleteSelectedRecords.PerformClick()))
        Assert.Empty(Column("ShipName"))
        Assert.Equal("0 y.  0 m.  0 d.", f.GrandTotal.Text)
        Assert.Empty(IO.File.ReadAllLines(DataFile))
        Assert.False(f.btnDeleteSelectedRecords.Enabled)
    End Sub

    <Fact>
    Public Sub AddAppendsANewRecord()
        Dim f = Start(ThreeRecords)
        Dim offered As String = Nothing, blankNameSaves As Boolean = True
        AddHandler SeaServiceCalculator.My.Forms.Form2.Shown,
            Sub(sender, e)
                Dim dialog As Form2 = sender
                ' Each rank is offered once, in first-seen order, so the ranks 3/O, 2/O, 2/O
                ' become 3/O,2/O.
                offered = dialog.Text & ": " & String.Join(",", dialog.cbShipName.Items.Cast(Of String)) & " / " & String.Join(",", dialog.cbRank.Items.Cast(Of String))
                dialog.cbShipName.Text = "Baltic"
                ' A real name followed by blanks checks that Save turns off again once the name is
                ' only whitespace.
                dialog.cbShipName.Text = "   "
                blankNameSaves = dialog.btnSave.Enabled
                dialog.cbShipName.Text = "Baltic"
                dialog.cbShipType.Text = "Ro-Ro"
                dialog.tbGT.Text = "9000"
                dialog.tbEnginePower.Text = "6000"
                dialog.cbRank.Text = "C/O"
                dialog.dtStartDate.Value = New Date(2023, 1, 10)
                dialog.dtEndDate.Value = New Date(2023, 3, 25)
                dialog.btnSave.PerformClick()
            End Sub
        f.btnAddNewRecord.PerformClick()
        Assert.Equal("Add New Record: Sea Star,Ocean,Polar / 3/O,2/O", offered)
        Assert.False(blankNameSaves)
        Assert.Equal({"Sea Star", "Ocean", "Polar", "Baltic"}, Column("ShipName"))
        Assert.Equal("Baltic|Ro-Ro|9000|6000|C/O|10.01.2023|25.03.2023|2m 16d", IO.File.ReadAllLines(DataFile)(3))
        ' 4m 16d, 4m 15d, 2m 16d and 2m 16d add to 12m 63d, which carries to 14m 3d, then 1 y. 2
        ' m. 3 d.
        Assert.Equal("1 y.  2 m.  3 d.", f.GrandTotal.Text)
    End Sub

    <Fact>
    Public Sub QueryByRankShowsOneGroupARankWithItsTotal()
        Dim f = Start("Sea Star|Tanker|5000|3000|2/O|20.01.2020|09.07.2020", "Ocean|Bulk|20000|8000|3/O|01.02.2021|15.06.2021",
                      "Polar|Tanker|7000|4000|2/O|20.01.2021|09.08.2021", "Baltic|Ro-Ro|9000|6000|C/O|10.01.2023|25.03.2023")
        Dim groups As New List(Of String)
        AddHandler SeaServiceCalculator.My.Forms.Form3.Shown,
            Sub(sender, e)
                Dim bottom = 0
                ' Each group must start at or below the previous group's bottom, so the stacked
                ' groups never overlap.
                For Each gp In DirectCast(sender, Form).Controls.OfType(Of GroupPosition)().OrderBy(Function(g) g.Top)
                    Assert.True(gp.Top >= bottom, $"{gp.Header.Text} starts at {gp.Top}, above {bottom}")
                    bottom = gp.Bottom
                    groups.Add(gp.Header.Text & ": " & String.Join(",", gp.LV.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)) & " = " & gp.GrandTotal.Text)
                Next
                DirectCast(sender, Form).Close()
            End Sub
        f.btnQueryByRank.PerformClick()
        ' For 2/O, 5m 20d plus 6m 20d is 11m 40d, carried to 1 y. 0 m. 10 d.
        Assert.Equal({"2/O: Sea Star,Polar = 1 y.  0 m.  10 d.", "3/O: Ocean = 0 y.  4 m.  15 d.", "C/O: Baltic = 0 y.  2 m.  16 d."}, groups)
    End Sub

    <Fact>
    Public Sub HeaderClicksSortAndSaveTheOrder()
        Dim f = Start(ThreeRecords(2), ThreeRecords(0), ThreeRecords(1))
        Dim clickHeader = Sub(column As Integer)
                              ' Row index -1 marks the header row.
                              Raise(f.DGV1, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(column, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                          End Sub
        clickHeader(5)
        Assert.Equal({"Sea Star", "Ocean", "Polar"}, Column("ShipName"))
        clickHeader(5)
        Assert.Equal({"Polar", "Ocean", "Sea Star"}, Column("ShipName"))
        ' Column 7 puts the shortest period, Polar's 2m 16d, first, and the new order is written
        ' to the file.
        clickHeader(7)
        Assert.Equal({"Polar", "Ocean", "Sea Star"}, Column("ShipName"))
        Assert.StartsWith("Polar|", IO.File.ReadAllLines(DataFile)(0))
        clickHeader(0)
        Assert.Equal({"Ocean", "Polar", "Sea Star"}, Column("ShipName"))
        Assert.StartsWith("Ocean|", IO.File.ReadAllLines(DataFile)(0))
    End Sub
End Class

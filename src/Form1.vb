' Main window for a grid of records. It loads pipe-separated lines from a UTF-8 data file into
' DGV1, adds a date-span column for each line, and keeps the grand and selected totals in labels.
' Adding and editing go through the modal Form2, whose lists are filled from the grid. Deleting,
' sorting and selection changes recompute the totals and button states, and deleting and sorting
' then call SaveAllData. The culture must be set before loading, because CDate parses the stored
' dates with the thread culture.
Imports System.Globalization
Imports SeaServiceCalculator.Helper

Public Class Form1
    ''' <summary>
    ''' Holds the current sort column and direction between header clicks, and DGV1.Sort uses it as
    ''' the row comparer.
    ''' </summary>
    Private ColumnSorter As New DGV_ColumnSorter

    Public Sub Set_RUSSIAN_Culture_Info()
        ' Starts from the Russian culture but swaps in fresh number and date formats, so decimals
        ' use a point and short dates read as dd.MM.yyyy. Every other format field takes the
        ' invariant defaults of the new objects.
        Application.CurrentCulture = New CultureInfo(CultureInfo.GetCultureInfo("RU-ru").Name) With {
            .NumberFormat = New NumberFormatInfo With {.NumberDecimalSeparator = "."},
            .DateTimeFormat = New DateTimeFormatInfo With {.DateSeparator = ".", .ShortDatePattern = "dd.MM.yyyy"}
        }
        ' Under Mono the setter above changes only the UI culture; CDate reads the thread's culture.
        Threading.Thread.CurrentThread.CurrentCulture = Application.CurrentCulture
    End Sub


    Public Sub AdjustColumns()
        With DGV1.Columns
            ' Only these six columns are centred, while ShipName and Rank keep the default
            ' alignment. Each name must exist as a column, or Item throws.
            .Item("ShipType").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("GT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("EnginePower").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("StartDate").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("EndDate").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("ServicePeriod").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = $"{Application.ProductName} {My.Application.Info.Version.Major}.{My.Application.Info.Version.Minor}.{My.Application.Info.Version.Build}    by Alex Morgan"
        ' The culture is set before ReadALLData so that stored dates parse as day.month.year.
        ' Under another culture, "05.03.2020" could be read as May 3.
        Set_RUSSIAN_Culture_Info()
        SetDoubleBuffering(Me)
        ReadALLData()
    End Sub

    Public Sub ReadALLData()
        ' If the file is missing, the grid stays empty and the column alignment and grand total
        ' are skipped.
        If IO.File.Exists(DataFilePath) Then
            Dim Lines As String() = IO.File.ReadAllLines(DataFilePath, System.Text.Encoding.UTF8)
            For Each Line In Lines
                ' There are nine slots: seven stored fields, the computed span in slot 7, and slot
                ' 8 left empty. A line with fewer than seven pipe-separated fields throws when the
                ' missing index is read.
                Dim row(8) As String
                row(0) = Line.Split("|"c)(0)
                row(1) = Line.Split("|"c)(1)
                row(2) = Line.Split("|"c)(2)
                row(3) = Line.Split("|"c)(3)
                row(4) = Line.Split("|"c)(4)
                row(5) = Line.Split("|"c)(5)
                row(6) = Line.Split("|"c)(6)
                ' Fields 5 and 6 are the start and end dates, so the span text is recomputed on
                ' every load instead of being read from the file.
                row(7) = Table_GetDateSpanText(CDate(row(5)), CDate(row(6)))
                DGV1.Rows.Add(row)
            Next
            AdjustColumns()
            GrandTotal.Text = GetTotal(DGV1, False)
        End If
    End Sub

    Private Sub btnAddNewRecord_Click(sender As Object, e As EventArgs) Handles btnAddNewRecord.Click
        ' ShipName   EnginePower  GT  Rank(YB,CO..)  StartDate  EndDate
        With Form2
            .Text = "Add New Record"
            .btnSave.Text = "Save"
            ' Form2 is the default instance and is disposed after the dialog closes. The next use
            ' therefore gets a new form, and these AddRange calls never stack on old items.
            .cbShipName.Items.AddRange(getListOfShips(DGV1))
            .cbShipType.Items.AddRange(getListOfTypes(DGV1))
            .cbRank.Items.AddRange(getListOfRanks(DGV1))

            .ShowDialog()
        End With
        ' The totals are refreshed only after the modal dialog returns, because Form2 may have
        ' changed DGV1.
        GrandTotal.Text = GetTotal(DGV1, False)
        SelectedTotal.Text = GetTotal(DGV1, True)
        Form2.Dispose()
    End Sub

    Private Sub btnEditSelectedRecord_Click(sender As Object, e As EventArgs) Handles btnEditSelectedRecord.Click
        With Form2
            .cbShipName.Items.AddRange(getListOfShips(DGV1))
            .cbShipType.Items.AddRange(getListOfTypes(DGV1))
            .cbRank.Items.AddRange(getListOfRanks(DGV1))

            ' Values come from CurrentRow. A double-click on a cell also routes here through
            ' PerformClick.
            .cbShipName.Text = CStr(DGV1.CurrentRow.Cells("ShipName").Value)
            .cbShipType.Text = CStr(DGV1.CurrentRow.Cells("ShipType").Value)
            .tbGT.Text = CStr(DGV1.CurrentRow.Cells("GT").Value)
            .tbEnginePower.Text = CStr(DGV1.CurrentRow.Cells("EnginePower").Value)
            .cbRank.Text = CStr(DGV1.CurrentRow.Cells("Rank").Value)
            .dtStartDate.Value = CDate(DGV1.CurrentRow.Cells("StartDate").Value)
            .dtEndDate.Value = CDate(DGV1.CurrentRow.Cells("EndDate").Value)

            .btnSave.Text = "Save Changes"
            .Text = "Edit Record"
            .ShowDialog()
        End With
        GrandTotal.Text = GetTotal(DGV1, False)
        SelectedTotal.Text = GetTotal(DGV1, True)
        Form2.Dispose()
    End Sub


    Private Sub btnDeleteSelectedRecords_Click(sender As Object, e As EventArgs) Handles btnDeleteSelectedRecords.Click
        ' Deleting one row needs one confirmation and deleting several needs two. With no
        ' selection, only a message is shown.
        If DGV1.SelectedRows.Count = 1 Then
            If DGV1.CurrentRow IsNot Nothing Then
                If MsgBox("Delete selected record?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    DGV1.Rows.Remove(DGV1.CurrentRow)
                    GrandTotal.Text = GetTotal(DGV1, False)
                    SelectedTotal.Text = GetTotal(DGV1, True)
                    SaveAllData()
                End If
            End If
        ElseIf DGV1.SelectedRows.Count > 1 Then
            If MsgBox("Delete all selected records?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If MsgBox($"Are you sure? You are about to delete {DGV1.SelectedRows.Count} records.!?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    For Each row As DataGridViewRow In DGV1.SelectedRows
                        DGV1.Rows.Remove(row)
                    Next
                    GrandTotal.Text = GetTotal(DGV1, False)
                    SelectedTotal.Text = GetTotal(DGV1, True)
                    SaveAllData()
                End If
            End If
        Else
            MsgBox("Nothing to deleted. Select a record(s) first.", MsgBoxStyle.YesNo)

        End If

        ' Both buttons are turned off whenever the grid or the selection is empty after the
        ' action.
        If DGV1.Rows.Count = 0 OrElse DGV1.SelectedRows.Count = 0 Then
            btnEditSelectedRecord.Enabled = False
            btnDeleteSelectedRecords.Enabled = False
        End If
    End Sub

    Private Sub btnQueryByRank_Click(sender As Object, e As EventArgs) Handles btnQueryByRank.Click
        ' Form3 opens only when the grid has rows, but Dispose runs in either case and resets the
        ' default instance.
        If DGV1.Rows.Count <> 0 Then
            With Form3
                .ShowDialog(Me)
            End With
        End If
        Form3.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on every row selection change, keeping the selected total and button states in step;
    ''' it runs again once a click or key has finished, as Mono updates SelectedRows after
    ''' RowStateChanged.
    ''' </summary>
    Private Sub DGV1_RowStateChanged(sender As Object, e As EventArgs) Handles DGV1.RowStateChanged, DGV1.MouseUp, DGV1.KeyUp
        SelectedTotal.Text = GetTotal(DGV1, True)
        ' Delete is enabled for any non-empty selection, and edit only for exactly one selected
        ' row.
        btnDeleteSelectedRecords.Enabled = DGV1.SelectedRows.Count <> 0
        btnEditSelectedRecord.Enabled = DGV1.SelectedRows.Count = 1
    End Sub

    Private Sub DGV1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) _
        Handles DGV1.ColumnHeaderMouseClick

        Select Case True
            ' Right and middle clicks are ignored, and the last column never sorts.
            Case Not e.Button = MouseButtons.Left, e.ColumnIndex = DGV1.ColumnCount - 1
                Return
            Case e.ColumnIndex = ColumnSorter.SortColumn
                ' Reverse the current sort direction for this column. 
                If (ColumnSorter.Order = SortOrder.Ascending) Then
                    ColumnSorter.Order = SortOrder.Descending
                Else
                    ColumnSorter.Order = SortOrder.Ascending
                End If
            Case Else
                ' A new column always starts ascending, and each further click on it flips the
                ' direction.
                ColumnSorter.SortColumn = e.ColumnIndex
                ColumnSorter.Order = SortOrder.Ascending

        End Select
        ' Perform the sort with these new sort options. 
        Me.DGV1.Sort(Me.ColumnSorter)
        ' SaveAllData runs after every sort, so a sort alone is treated as a change to save.
        SaveAllData()
    End Sub

    Private Sub DGV1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellDoubleClick
        ' A RowIndex of -1 is the header row, so double-clicking a header does not open the
        ' editor.
        If e.RowIndex > -1 Then btnEditSelectedRecord.PerformClick()
    End Sub

End Class

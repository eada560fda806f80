Imports System.Text

Module Helper

    ''' <summary>
    ''' The data file sits in the executable's folder, so saving needs write access there.
    ''' </summary>
    Public DataFilePath As String = Application.StartupPath & "\Data.dat"


    ''' <summary>
    ''' Recurses into every descendant; Ctrl itself is left unchanged and errors from any control
    ''' are skipped.
    ''' </summary>
    Public Sub SetDoubleBuffering(Ctrl As Control)
        'Needed for preventing Scrollbars lag (slow music issue)
        On Error Resume Next
        For d As Integer = 0 To Ctrl.Controls.Count - 1
            GetType(Control).InvokeMember("DoubleBuffered",
                                        Reflection.BindingFlags.SetProperty Or
                                        Reflection.BindingFlags.Instance Or
                                        Reflection.BindingFlags.NonPublic,
                                        Nothing, Ctrl.Controls(d), New Object() {True})
            SetDoubleBuffering(Ctrl.Controls(d))
        Next
    End Sub


    ''' <summary>
    ''' Rewrites the whole file from the grid, one row per line, with cells joined by '|'. A failed
    ''' write only shows a message.
    ''' </summary>
    Public Sub SaveAllData()
        Dim ListOfRowsForSaving As New List(Of String)

        For Each Row As DataGridViewRow In Form1.DGV1.Rows
            Dim CurrentLine As String = ""

            For Each Cell As DataGridViewCell In Row.Cells
                CurrentLine &= Cell.Value & "|"
            Next

            ' TrimEnd drops the separator left after the last cell; empty first cells keep theirs.
            ListOfRowsForSaving.Add(CurrentLine.TrimEnd("|"c))

        Next

        Try
            IO.File.WriteAllLines(DataFilePath, ListOfRowsForSaving.ToArray(), System.Text.Encoding.UTF8)
        Catch ex As Exception
            MsgBox("Unable to save your data." & vbCrLf & "Probably the access the database is denied.",
                   vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' Returns "&lt;WholeMonths&gt;m &lt;RemainingDays&gt;d", with leftover days carried at 30 per
    ''' month; any exception yields "Error". For example, 10 Jan to 25 Mar gives FirstMonthDays 21,
    ''' LastMonthDays 25 and WholeMonths 1, and the 46 days carry to "2m 16d".
    ''' </summary>
    Function Table_GetDateSpanText(ByVal fromDate As Date, Optional toDate As Date = Nothing) As String

        Try
            Dim FirstMonthDays As Integer = CInt(DateAndTime.DateDiff(DateInterval.Day, fromDate, fromDate.AddMonths(1)) - fromDate.Day)
            Dim LastMonthDays As Integer = toDate.Day
            Dim WholeMonths As Integer = CInt(DateAndTime.DateDiff(DateInterval.Month, fromDate.AddMonths(1), toDate))
            Dim RemainingDays As Integer = 0

            ' A period starting on the 1st counts its first month as whole when it ends in a later
            ' month, whatever the year.
            If fromDate.Day = 1 And DateAndTime.DateDiff(DateInterval.Month, fromDate, toDate) > 0 Then
                FirstMonthDays = 0
                WholeMonths += 1
            End If


            Dim DayRemain As Double = FirstMonthDays + LastMonthDays
            Dim CurrentMonthsCount As Integer = 0

            If DayRemain >= 30 Then
                DayRemain /= 30
                If DayRemain >= 1 Then
                    CurrentMonthsCount = CInt(Fix(DayRemain))
                    WholeMonths += CurrentMonthsCount
                    RemainingDays = CInt((DayRemain - CurrentMonthsCount) * 30)
                End If
            Else
                RemainingDays = FirstMonthDays + LastMonthDays
            End If

            Return $"{WholeMonths}m {RemainingDays}d"
        Catch ex As Exception
            Return "Error"
        End Try

    End Function

    ''' <summary>
    ''' Every counted row must hold "Nm Nd" text, or CInt throws.
    ''' </summary>
    Function GetTotal(ByVal DGV As DataGridView, Optional ByVal SelectedOnly As Boolean = False) As String


        Dim ServiceMonthsResult As Integer = 0
        Dim ServiceDaysResult As Integer = 0
        Dim ServiceYearsResult As Integer = 0

        'Get Totals
        For Each Row As DataGridViewRow In If(SelectedOnly = False, DGV.Rows, DGV.SelectedRows)
            Dim ServicePeriod As String = Row.Cells("ServicePeriod").Value.ToString.Replace("m", "").Replace("d", "")
            ' An empty separator array splits on whitespace, so index 0 is the number before "m"
            ' and index 1 the number before "d".
            ServiceMonthsResult += CInt(ServicePeriod.Split(New Char() {})(0))
            ServiceDaysResult += CInt(ServicePeriod.Split(New Char() {})(1))
        Next

        'Get days remaining (day => month) since 30 days = 1 month
Recalculate:
        ' Carries 12 of ServiceMonthsResult into ServiceYearsResult, then 30 of ServiceDaysResult
        ' into ServiceMonthsResult. The second carry can reach 12 again, hence the jump back. For
        ' example, 11 and 40 give "1 y.  0 m.  10 d.".
        Dim TempResult As Double = ServiceMonthsResult
        Dim TempUnits As Integer = 0
        If TempResult >= 12 Then
            TempResult /= 12
            If TempResult >= 1 Then
                TempUnits = CInt(Fix(TempResult))
                ServiceYearsResult += TempUnits
                ServiceMonthsResult = CInt((TempResult - TempUnits) * 12)
            End If
        End If

        'Convert DAYS to MONTHS, but if the day is 30 we will add month
        TempResult = ServiceDaysResult
        TempUnits = 0
        If TempResult >= 30 Then
            TempResult /= 30
            If TempResult >= 1 Then
                TempUnits = CInt(Fix(TempResult))
                ServiceMonthsResult += TempUnits
                ServiceDaysResult = CInt((TempResult - TempUnits) * 30)
            End If
        End If

        'Another check, we need to control months (if it is more than 12 and etc.)
        If ServiceMonthsResult >= 12 Then GoTo Recalculate

        Return $"{ServiceYearsResult} y.  {ServiceMonthsResult} m.  {ServiceDaysResult} d."

    End Function

    Function getListOfShips(ByVal DGV As DataGridView) As String()
        ' Distinct compares case-sensitively, so names differing only in case are listed
        ' separately.
        Return DGV.Rows.Cast(Of Object)().Select(Function(Row) Row.Cells("ShipName").Value).Cast(Of String)().Distinct().ToArray()
    End Function

    Function getListOfTypes(ByVal DGV As DataGridView) As String()
        Return DGV.Rows.Cast(Of Object)().Select(Function(Row) Row.Cells("ShipType").Value).Cast(Of String)().Distinct().ToArray()
    End Function

    Function getListOfRanks(ByVal DGV As DataGridView) As String()
        Return DGV.Rows.Cast(Of Object)().Select(Function(Row) Row.Cells("Rank").Value).Cast(Of String)().Distinct().ToArray()
    End Function

End Module


''' <summary>
''' Columns 0-4 compare case-insensitively and 5 and 6 as dates. Column 7, other indexes and
''' SortOrder.None make every pair compare equal.
''' </summary>
Public Class DGV_ColumnSorter
    Implements System.Collections.IComparer
    Private ColumnToSort As Integer
    Private OrderOfSort As SortOrder
    Private ObjectCompare As CaseInsensitiveComparer

    Public Sub New()
        ' By default nothing is set to sort
        ColumnToSort = 0
        OrderOfSort = SortOrder.None

        ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim compareResult As Integer
        Dim rowX As DataGridViewRow = CType(x, DataGridViewRow)
        Dim rowY As DataGridViewRow = CType(y, DataGridViewRow)

        Select Case ColumnToSort

            Case 0 To 4
                compareResult = ObjectCompare.Compare(rowX.Cells(ColumnToSort).Value, rowY.Cells(ColumnToSort).Value)

            Case 5, 6

                ' Cells must parse as dates in the current culture, or the sort throws.
                Dim dateX As DateTime = Convert.ToDateTime(rowX.Cells(ColumnToSort).Value)
                Dim dateY As DateTime = Convert.ToDateTime(rowY.Cells(ColumnToSort).Value)
                compareResult = ObjectCompare.Compare(dateX, dateY)

            Case 7

        End Select

        If OrderOfSort = SortOrder.Ascending Then
            Return compareResult
        ElseIf OrderOfSort = SortOrder.Descending Then
            Return (-compareResult)
        Else
            Return 0
        End If
    End Function

    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)
            ColumnToSort = Value
        End Set
        Get
            Return ColumnToSort
        End Get
    End Property

    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set

        Get
            Return OrderOfSort
        End Get
    End Property
End Class

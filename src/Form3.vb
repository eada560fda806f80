''' <summary>
''' Shows one GroupPosition panel per rank found in Form1's DGV1, stacked down the form. Each panel
''' lists that rank's ships with start date, end date and service period, plus a summed total.
''' ListOfGroupPosition holds the panels already placed, so its count sets the next panel's
''' position. GetTotalAnalyse carries 12 months into a year and 30 days into a month, repeating
''' until months fall below 12.
''' </summary>
Public Class Form3
    Private ListOfGroupPosition As New List(Of GroupPosition)
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Ranks = Helper.getListOfRanks(Form1.DGV1)

        For Each item In Ranks
            Dim GP As New GroupPosition
            With GP
                ' Each group starts where the one above ends, by its own Height (200 where nothing is
                ' scaled, putting the third rank at y = 400).
                .Location = New Point(5, ListOfGroupPosition.Count * .Height)
                .Header.Text = item
                For Each row As DataGridViewRow In Form1.DGV1.Rows
                    If row.Cells("Rank").Value = item Then
                        ' ServicePeriod is the third subitem added, so it sits at SubItems(3),
                        ' where GetTotalAnalyse reads it.
                        .LV.Items.Add(row.Cells("ShipName").Value.ToString).SubItems.AddRange({row.Cells("StartDate").Value.ToString, row.Cells("EndDate").Value.ToString, row.Cells("ServicePeriod").Value.ToString})
                    End If
                Next
                .GrandTotal.Text = GetTotalAnalyse(.LV)
                Me.Controls.Add(GP)
                ListOfGroupPosition.Add(GP)

                Helper.SetDoubleBuffering(Me)

            End With

        Next
    End Sub

    Private Function GetTotalAnalyse(LV As ListView) As String
        Dim months As Integer = 0
        Dim days As Integer = 0
        Dim years As Integer = 0

        For Each item As ListViewItem In LV.Items
            ' The m and d letters are removed and the text is split on whitespace, so "5m 12d"
            ' yields 5 months and 12 days.
            Dim Period = item.SubItems(3).Text.Replace("m", "").Replace("d", "")
            months += CInt(Period.Split()(0))
            days += CInt(Period.Split()(1))
        Next

        Dim result As Double
        Dim wholepart As Integer
Start: result = months : wholepart = Nothing
        If result >= 12 Then
            result = result / 12
            If result >= 1 Then
                wholepart = Fix(result)
                years += wholepart
                months = (result - wholepart) * 12
            End If
        End If

' For 65 days, 65 / 30 is about 2.17, so 2 months carry over and the remainder rounds to 5 days.
DaysP: result = days : wholepart = Nothing
        If result >= 30 Then
            result = result / 30
            If result >= 1 Then
                wholepart = Fix(result)
                months += wholepart
                days = (result - wholepart) * 30
            End If
        End If

        If months >= 12 Then GoTo Start

        Return $"{years} y.  {months} m.  {days} d."
    End Function
End Class

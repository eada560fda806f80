''' <summary>
''' Writes the dialog's ship, rank and date fields into Form1's DGV1, then saves and closes. If the
''' save button reads "Save Changes", the current row's cells are overwritten by column name. Any
''' other caption appends a new row built from eight values. Both dates are stored as dd.MM.yyyy
''' text, and the service period comes from Table_GetDateSpanText on the two dates. Saving is
''' enabled only while the ship name or rank box that last changed holds non-blank text.
''' </summary>
Public Class Form2
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If btnSave.Text = "Save Changes" Then
            With Form1.DGV1.CurrentRow
                .Cells("ShipName").Value = cbShipName.Text
                .Cells("ShipType").Value = cbShipType.Text
                .Cells("GT").Value = tbGT.Text
                .Cells("EnginePower").Value = tbEnginePower.Text
                .Cells("Rank").Value = cbRank.Text
                .Cells("StartDate").Value = dtStartDate.Value.Date.ToString("dd.MM.yyyy")
                .Cells("EndDate").Value = dtEndDate.Value.Date.ToString("dd.MM.yyyy")
                .Cells("ServicePeriod").Value = Table_GetDateSpanText(dtStartDate.Value.Date, dtEndDate.Value.Date)

            End With
        Else
            ' Values are added by position, so their order must match DGV1's column order.
            Dim strNewRow As New List(Of String)
            With strNewRow
                .Add(cbShipName.Text)
                .Add(cbShipType.Text)
                .Add(tbGT.Text)
                .Add(tbEnginePower.Text)
                .Add(cbRank.Text)
                .Add(dtStartDate.Value.Date.ToString("dd.MM.yyyy"))
                .Add(dtEndDate.Value.Date.ToString("dd.MM.yyyy"))
                .Add(Table_GetDateSpanText(dtStartDate.Value.Date, dtEndDate.Value.Date))
            End With

            'Add the New Row into the DataGridView.
            Form1.DGV1.Rows.Add(strNewRow.ToArray())
        End If
        SaveAllData()
        Me.Close()
    End Sub
    Private Sub cbShipNameOrRank_TextChanged(sender As Object, e As EventArgs) Handles cbShipName.SelectedIndexChanged, cbShipName.TextChanged, cbRank.TextChanged, cbRank.SelectedIndexChanged
        If sender.text.trim <> "" Then btnSave.Enabled = True Else btnSave.Enabled = False
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

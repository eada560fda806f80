<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main form on a Data.dat of the test's own, and plays the user's part
''' where the program waits for one.
''' </summary>
Public MustInherit Class Grid
    Implements IDisposable

    Protected ReadOnly DataFile As String = IO.Path.Combine(IO.Path.GetTempPath(), $"Data{Guid.NewGuid():N}.dat")

    ''' <summary>Writes the lines as Data.dat and opens Form1's default instance, as the start does.</summary>
    Protected Function Start(ParamArray lines As String()) As Form1
        IO.File.WriteAllLines(DataFile, lines)
        DataFilePath = DataFile
        SeaServiceCalculator.My.Forms.Form1.Show()
        Application.DoEvents()
        Return SeaServiceCalculator.My.Forms.Form1
    End Function

    Protected Function Column(name As String) As String()
        Return SeaServiceCalculator.My.Forms.Form1.DGV1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    ''' <summary>Selects a row as a click does, or adds it to the selection as a Ctrl+click does.</summary>
    Protected Shared Sub SelectRow(index As Integer, Optional addToSelection As Boolean = False)
        Dim grid = SeaServiceCalculator.My.Forms.Form1.DGV1
        If addToSelection Then grid.Rows(index).Selected = True Else grid.CurrentCell = grid.Rows(index).Cells(0)
        Raise(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Raises a protected On... method of a control, as Windows Forms does for a click or key.</summary>
    Protected Shared Sub Raise(ctrl As Control, method As String, e As EventArgs)
        ctrl.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctrl, {e})
    End Sub

    ''' <summary>Answers Yes to each message box opened while action runs, and returns how many there were.</summary>
    Protected Shared Function AnswerYes(action As Action) As Integer
        Dim asked = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToArray()
                                   asked += 1
                                   f.DialogResult = DialogResult.Yes
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return asked
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SeaServiceCalculator.My.Forms.Form1.Close()
        IO.File.Delete(DataFile)
    End Sub
End Class

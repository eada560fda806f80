''' <summary>
''' Appends a text payload to a file after a marker string and reads it back from there. Saving
''' keeps only what precedes the first marker, then adds the marker and the payload; reading returns
''' what follows it. For the running executable, a hidden batch script retries deleting it until the
''' process has exited, then renames the temp copy into its place.
''' </summary>
Module ReadAndSaveDataToExe

    '*************************************************
    'Save / Read Resourses in/from executive file
    '*************************************************

    'Max file size 2147 Mb
    Public Sub SaveResToFile(FileName As String, ResData As String, Marker As String)

        If Not IO.File.Exists(FileName) Or Marker.Length = 0 Then
            MsgBox("Can not save!")
            Exit Sub
        End If

        Dim BinaryFile As String = IO.File.ReadAllText(FileName, System.Text.Encoding.Default)
        ' Everything from the first marker on is dropped, so each save replaces the earlier
        ' payload instead of stacking another one.
        Dim BinaryData As String = If(BinaryFile.Contains(Marker), Split(BinaryFile, Marker, -1, vbBinaryCompare)(0), BinaryFile)
        Dim BatFileName$ = "ResUpdate.bat"

        If FileName = Application.ExecutablePath Then

            Dim TempFileName$ = IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".tmp"

            IO.File.WriteAllText(TempFileName, BinaryData & Marker & ResData, System.Text.Encoding.Default)

            Dim BatFileContain$ = String.Format("@echo off" & vbCrLf & _
            ":try" & vbCrLf & _
            "del ""{0}""" & vbCrLf & _
            "if exist ""{0}"" goto try" & vbCrLf & _
            "ren ""{1}"" ""{0}""" & vbCrLf & _
            "del ""{2}""", IO.Path.GetFileName(Application.ExecutablePath), TempFileName, BatFileName)

            IO.File.WriteAllText(BatFileName, BatFileContain, System.Text.Encoding.Default)
            Shell(BatFileName, AppWinStyle.Hide)
        Else
            IO.File.WriteAllText(FileName, BinaryData & Marker & ResData, System.Text.Encoding.Default)
        End If


    End Sub

    Public Function ReadResFromFile(FileName As String, Marker As String) As String

        If Not IO.File.Exists(FileName) Or Marker.Length = 0 Then
            MsgBox("Can not read!")
            Return String.Empty
        End If

        Dim BinaryFile As String = IO.File.ReadAllText(FileName, System.Text.Encoding.Default)
        ' Returns the text between the first and second markers, or an empty string when the
        ' marker is absent.
        Return If(BinaryFile.Contains(Marker), Split(BinaryFile, Marker, -1, vbBinaryCompare)(1), String.Empty)

    End Function

End Module

''' <summary>
''' Checks that tasks written by one cTaskManager are read back in order with every field, and that
''' lookup by file name and by index return the same object. A second test locks settings and task
''' files, or points at ones that cannot be created. It expects each read and write to report the
''' error in a message box, answered OK, instead of throwing.
''' </summary>
Public Class TaskTests
    <Fact>
    Public Sub TasksAreSavedAndReadBackThroughItem()
        TestFolder.Enter()
        Dim oSaved As New cTaskManager
        oSaved.Tasks.Add("up.txt", "C:\out", "/in", cTask.tskDirection.Upload, cTask.tskSchedule.SelectedWeekDays, 42, #3/4/2026 10:30:00 AM#)
        ' The seconds in this time check that the full time survives the file.
        oSaved.Tasks.Add("down.txt", "/out", "C:\in", cTask.tskDirection.Download, cTask.tskSchedule.SpecificDateTime, 0, #12/24/2026 11:45:15 PM#)
        oSaved.WriteToFile("C:\Tasks.txt")

        Dim oRead As New cTaskManager
        oRead.ReadFromFile("C:\Tasks.txt")
        Assert.Equal(2, oRead.Tasks.Count)
        For intTask As Integer = 0 To 1
            Dim oWritten As cTask = oSaved.Tasks(intTask)
            ' Tasks can be looked up by file name as well as by position.
            Dim oTask As cTask = oRead.Tasks(oWritten.FileName)
            Assert.Same(oTask, oRead.Tasks(intTask))
            Assert.Equal(oWritten.SourcePath, oTask.SourcePath)
            Assert.Equal(oWritten.DestPath, oTask.DestPath)
            Assert.Equal(oWritten.Direction, oTask.Direction)
            Assert.Equal(oWritten.Schedule, oTask.Schedule)
            Assert.Equal(oWritten.WeekDays, oTask.WeekDays)
            Assert.Equal(oWritten.DateTime, oTask.DateTime)
        Next
    End Sub

    <Fact>
    Public Sub SettingsAndTasksFilesThatCannotBeOpenedOrCreatedShowTheError()
        TestFolder.Enter()
        Dim oPM As New cParManager
        Dim oTM As New cTaskManager
        oPM.FromScratch()
        oTM.Tasks.Add("up.txt", "C:\out", "/in")
        For Each sFile As String In {"C:\Param.txt", "C:\Tasks.txt"}
            IO.File.WriteAllText(sFile, "")
            ' FileShare.None keeps the file from being opened again while the lock is held.
            Using oLock As New IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                AnswerMsgBox(DialogResult.OK)
                If sFile = "C:\Param.txt" Then oPM.ReadFromFile(sFile) Else oTM.ReadFromFile(sFile)
            End Using
        Next
        AnswerMsgBox(DialogResult.OK)
        ' The folder "missing" does not exist in the fresh test folder, so the file cannot be
        ' created.
        oPM.WriteToFile(IO.Path.Combine("missing", "Param.txt"))
        AnswerMsgBox(DialogResult.OK)
        oTM.WriteToFile(IO.Path.Combine("missing", "Tasks.txt"))
    End Sub
End Class

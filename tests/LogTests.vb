''' <summary>
''' Checks the Log form and cLog against a log file in a fresh folder. The tests cover cancelling
''' the delete-before dialog, deleting lines up to a chosen time, deleting the log, keeping the file
''' when a line cannot be read, and printing every line. The dialog steps run through WhileModal, so
''' they act inside DateSel's modal loop. The print test waits for the PDF printer's output and
''' compares its text with the file.
''' </summary>
Public Class LogTests
    Public Sub New()
        TestFolder.Enter()
    End Sub

    Private Function OpenDateSel() As DateSel
        ' DateSel is opened by the Log form, so the test finds it among the open forms.
        Return Application.OpenForms.OfType(Of DateSel)().First()
    End Function

    <Fact>
    Public Sub DeleteBeforeKeepsTheLaterLinesAndDeleteLogRemovesTheFile()
        ' Format with an empty pattern gives the culture's general date and time, so each line
        ' starts with a time stamp.
        Dim aLines() As String = {Format(#12/1/2026 9:00:00 AM#, "") & " first", Format(#12/1/2026 10:00:00 AM#, "") & " second", Format(#12/2/2026 8:30:00 AM#, "") & " third"}
        IO.File.WriteAllLines("C:\FTPLog.txt", aLines)
        Dim oForm As New Log
        oForm.Show()

        ' Button2 of DateSel leaves the file as it was.
        WhileModal(Sub() OpenDateSel().Button2.PerformClick(), Sub() oForm.Button2.PerformClick())
        Assert.Equal(aLines, IO.File.ReadAllLines("C:\FTPLog.txt"))

        WhileModal(Sub()
                       With OpenDateSel()
                           ' With the cut-off at 1 Dec 10:00:00, the 9:00 and 10:00 lines go and
                           ' the 8:30 line of 2 Dec stays, so a line stamped exactly at the
                           ' cut-off is deleted too.
                           .dtp.Value = #12/1/2026#
                           .spnH.Value = 10
                           .spnM.Value = 0
                           .spnS.Value = 0
                           .Button1.PerformClick()
                       End With
                   End Sub, Sub() oForm.Button2.PerformClick())
        Assert.Equal({aLines(2)}, IO.File.ReadAllLines("C:\FTPLog.txt"))
        Assert.Equal(aLines(2), oForm.rtbLog.Text.Trim())

        oForm.Button3.PerformClick()
        Assert.False(IO.File.Exists("C:\FTPLog.txt"))
        Assert.Equal("No log file...", oForm.rtbLog.Text)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub DeleteBeforeKeepsTheLogWhenALineCannotBeRead()
        ' The empty line has no time stamp, so DeleteBefore shows a message, answered OK, and
        ' leaves all three lines, even the 9:00 one before the cut-off.
        Dim aLines() As String = {Format(#12/1/2026 9:00:00 AM#, "") & " first", "", Format(#12/2/2026 8:30:00 AM#, "") & " third"}
        IO.File.WriteAllLines("C:\FTPLog.txt", aLines)
        AnswerMsgBox(DialogResult.OK)
        Dim oLog As New cLog
        oLog.DeleteBefore(#12/1/2026 10:00:00 AM#, "C:\FTPLog.txt")
        Assert.Equal(aLines, IO.File.ReadAllLines("C:\FTPLog.txt"))
    End Sub

    ''' <summary>
    ''' Needs CUPS with its PDF printer as the default queue (stubs/printer.sh), which writes to
    ''' ~/PDF.
    ''' </summary>
    <Fact>
    Public Sub PrintedLogHoldsEveryLineOnAsManyPagesAsItTakes()
        Dim oLog As New cLog
        ' Writes 80 lines, enough for the second-page assert below.
        For intLine As Integer = 1 To 80
            oLog.AddToLog("entry " & intLine, "C:\FTPLog.txt")
        Next
        Dim sOut As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(sOut)
        Dim aBefore() As String = IO.Directory.GetFiles(sOut, "*.pdf")
        Dim oForm As New Log
        oForm.Show()
        oForm.Button1.PerformClick()
        ' A log-in after printing appends to the log.
        IO.File.AppendAllText("C:\FTPLog.txt", "")
        oForm.Close()

        Dim sPdf As String
        ' Waits up to 120 times 0.5 s for a new PDF whose text ends in %%EOF, so a file still
        ' being written is not read.
        For intWait As Integer = 1 To 120
            Threading.Thread.Sleep(500)
            sPdf = IO.Directory.GetFiles(sOut, "*.pdf").Except(aBefore).FirstOrDefault()
            If Not IsNothing(sPdf) AndAlso IO.File.ReadAllText(sPdf).TrimEnd().EndsWith("%%EOF") Then Exit For
        Next
        Assert.NotNull(sPdf)
        Dim oPdfToText As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & sPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim aPages() As String = oPdfToText.StandardOutput.ReadToEnd().Split(vbFormFeed(0))
        oPdfToText.WaitForExit()
        Dim aPrinted As New List(Of String)
        For Each sPage As String In aPages
            ' Blank lines are dropped and the rest are trimmed, so only the text and order of the
            ' lines are compared.
            aPrinted.AddRange(From sLine In sPage.Split(vbLf(0)) Where sLine.Trim() <> "" Select sLine.Trim())
        Next
        Assert.Equal(IO.File.ReadAllLines("C:\FTPLog.txt"), aPrinted.ToArray())
        ' A non-empty second page shows that printing went on past the first page.
        Assert.True(aPages(1).Trim() <> "", "the second page is empty")
    End Sub
End Class

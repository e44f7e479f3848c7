Imports ExpressSend

''' <summary>
''' The error log window after an upload run in which two of three files failed.
''' </summary>
Public Class ErrorLogTests
    ''' <summary>
    ''' The error window each fact checks; xUnit builds a new instance of the class for every fact,
    ''' so the constructor's whole upload runs again each time.
    ''' </summary>
    Private ReadOnly _log As ErrorReport

    ''' <summary>
    ''' Runs UploadProcedure into a gallery over a folder of three files, two of them gone before
    ''' the upload, and opens the log with its FileData as ViewLog_Click does.
    ''' </summary>
    Public Sub New()
        StandIn.Folder()
        Dim dir As String = Pictures("kept.jpg=50", "gone1.png=60", "gone2.gif=70")
        ' The file list is built while all three files still exist, so the deletions below leave
        ' two rows whose upload must fail.
        Dim frm As Push_frm = ReadyToSend(120, dir)
        File.Delete(Path.Combine(dir, "gone1.png"))
        File.Delete(Path.Combine(dir, "gone2.gif"))

        frm.UploadProcedure()

        ' The statuses are sorted so that row order doesn't matter: "Complete" sorts before the
        ' two "Failed!".
        Assert.Equal(New String() {"Complete", "Failed!", "Failed!"}, frm.theFileViewer.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderBy(Function(t) t))
        _log = New ErrorReport
        ' FileData is a private field, read by reflection through Field.
        _log.FileData = Field(frm, "FileData")
        _log.Show()
    End Sub

    <Fact>
    Public Sub ListHoldsExactlyTheFailedFiles()
        Dim items = _log.ListView1.Items.Cast(Of ListViewItem)()
        Assert.Equal(New String() {"gone1.png", "gone2.gif"}, items.Select(Function(i) i.Text).OrderBy(Function(n) n))
        Assert.All(items, Sub(i) Assert.StartsWith("An error occurred while trying to create the image upload request", i.SubItems(1).Text))
        ' Each message cell is expected to hold one line.
        Assert.All(items, Sub(i) Assert.DoesNotContain(vbNewLine, i.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub ReportTextHasEachFailureAndTheEmailOrItsPrompt()
        ' Before any email is typed, the report carries the prompt in its place.
        Assert.Contains("Email: Including this will allow support to reply", _log.CreateErrorReport())

        _log.emailBox.Text = "me@example.org"
        Dim report As String = _log.CreateErrorReport()
        Assert.Contains("Email: me@example.org" & vbNewLine, report)
        Assert.Contains("Error Occurred: gone1.png", report)
        Assert.Contains("Error Occurred: gone2.gif", report)
        Assert.DoesNotContain("kept.jpg", report)
        ' Splitting on the marker gives one more piece than it has occurrences: two failures give
        ' three pieces, minus one is 2.
        Assert.Equal(2, Split(report, "Application Error Text").Length - 1)
    End Sub

    <Fact>
    Public Sub WriteLogFileWritesEveryRowWhereItSays()
        Dim dialogs As Dialogs = New Dialogs
        ' The Dialogs timer reads the message box text and closes it, so the click returns;
        ' Dispose stops the timer.
        _log.makeLog.PerformClick()
        dialogs.Dispose()

        ' Assert.Single requires exactly one message, and the text after "Saved to: " is the log
        ' path.
        Dim logFile As String = Split(Assert.Single(dialogs.Messages), "Saved to: ")(1)
        Try
            Dim entries = Xml.Linq.XDocument.Load(logFile).Root.Elements("Entry")
            ' All three rows are written, kept.jpg included, but only the two failures carry an
            ' ErrorMsg.
            Assert.Equal(3, entries.Count())
            Assert.Equal(2, entries.Count(Function(e) e.Element("ErrorMsg").Value <> String.Empty))
        Finally
            ' Deleted in Finally so the file does not stay behind when an assert fails.
            File.Delete(logFile)
        End Try
    End Sub

    <Fact>
    Public Sub SendErrorReportReachesTheServiceWithHtmlLineBreaks()
        Dim reports As String = Path.Combine(StandIn.Folder(), "error-reports.txt")
        Dim before As Long = If(File.Exists(reports), New FileInfo(reports).Length, 0)
        _log.emailBox.Text = "sender@example.org"

        Dim dialogs As Dialogs = New Dialogs
        _log.SendErr.PerformClick()
        dialogs.Dispose()

        Assert.Equal("Error Sent... Thank you for your help", Assert.Single(dialogs.Messages))
        Dim sent As String = File.ReadAllText(reports).Substring(CInt(before))
        Assert.StartsWith("Error Report From Express Send For Zenfolio<br><br>Email: sender@example.org<br>", sent)
        Assert.Contains("Error Occurred: gone2.gif<br>", sent)
    End Sub
End Class

Imports System.IO

''' <summary>
''' Measurement list, timed capture and log to file.
''' </summary>
Public Class ListTests
    Inherits Ui

    ''' <summary>
    ''' With the range at 1 T, fields of 0.1 T and 0.2 T are captured as two lines of three
    ''' decimals, "0.100 T" and "0.200 T", each ended by CrLf. That list must survive a save to a
    ''' file, a new list and a reopen, and then a select-all, copy, cut and double paste.
    ''' </summary>
    <Fact>
    Public Sub ListCapturesSavesOpensAndEdits()
        Settings.Range = 3
        SetField("0.1")
        Dim main As FrmMain = Start()
        ' The list starts hidden. Clicking the toolbar button shows it, checks the matching menu
        ' item and stores the choice in Settings.ListVisible.
        Assert.False(main.GroupList.Visible)
        main.ButtonEditShowList.PerformClick()
        Assert.True(main.GroupList.Visible)
        Assert.True(main.MnuEditShowList.Checked)
        Assert.True(Settings.ListVisible)
        main.ButtonCapture.PerformClick()
        SetField("0.2")
        ' A new reading is taken between the field change and the second capture, so that the
        ' capture records 0.2 T and not the previous 0.1 T.
        NextReading(main)
        main.ButtonCapture.PerformClick()
        Dim list As String = "0.100 T" & vbCrLf & "0.200 T" & vbCrLf
        Assert.Equal(list, main.TextBox1.Text)

        ' A fresh GUID file name in the temp folder keeps runs from meeting each other's files;
        ' the file is deleted once the round trip is checked.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ' The answer is queued before the click, because PerformClick returns only after the modal
        ' file dialog it opens has closed.
        AnswerFileDialog(path)
        main.ButtonFileSaveList.PerformClick()
        Assert.Equal(list, File.ReadAllText(path))
        main.MnuFileNewList.PerformClick()
        Assert.Equal("", main.TextBox1.Text)
        AnswerFileDialog(path)
        main.MnuFileOpenList.PerformClick()
        Assert.Equal(list, main.TextBox1.Text)
        File.Delete(path)

        ' The clipboard is first set to "-" so the copy assertion cannot pass on text left there
        ' by something else.
        Clipboard.SetText("-")
        main.MnuEditSelectAll.PerformClick()
        main.ButtonEditCopy.PerformClick()
        Assert.Equal(list, Clipboard.GetText())
        main.ButtonEditCut.PerformClick()
        Assert.Equal("", main.TextBox1.Text)
        main.MnuEditPaste.PerformClick()
        ' Pasting twice after the cut must give the list twice over, so the cut emptied the box
        ' but kept the text on the clipboard.
        main.MnuEditPaste.PerformClick()
        Assert.Equal(list & list, main.TextBox1.Text)
        ' Hiding the list through the menu goes through ShowList, which also disables the cut,
        ' copy and paste commands.
        main.MnuEditShowList.PerformClick()
        Assert.False(main.GroupList.Visible)
        Assert.False(main.ButtonEditCut.Enabled)
    End Sub

    ''' <summary>
    ''' A 100 ms timer fills the list once started and stops adding lines once paused; starting it
    ''' also shows the list and swaps the Start button for Pause.
    ''' </summary>
    <Fact>
    Public Sub TimerAddsReadingsUntilPaused()
        Dim main As FrmMain = Start()
        AnswerInputBox("100")
        main.ButtonOptionsTimer.PerformClick()
        Assert.Equal(100, CInt(Settings.TimerInterval))
        main.MnuOptionsTimerStart.PerformClick()
        Assert.True(main.GroupList.Visible)
        Assert.False(main.ButtonOptionsTimerStart.Visible)
        Assert.True(main.ButtonOptionsTimerPause.Visible)
        WaitFor(Function() main.TextBox1.Lines.Length > 3)
        main.ButtonOptionsTimerPause.PerformClick()
        Dim lines As Integer = main.TextBox1.Lines.Length
        ' 300 ms is three timer intervals, and DoEvents lets any queued ticks run, so a timer
        ' still running would have added lines by the next check.
        Threading.Thread.Sleep(300)
        Application.DoEvents()
        Assert.Equal(lines, main.TextBox1.Lines.Length)
        Assert.True(main.ButtonOptionsTimerStart.Visible)
        Assert.False(main.ButtonOptionsTimerStop.Enabled)
    End Sub

    ''' <summary>
    ''' Four bad entries are each refused with one InvalidInput message, and the interval stays at
    ''' 1000. 0 and 65536 lie just outside the accepted range, 1.5 is not whole and "x" is not a
    ''' number. 65535, the top of the range, is accepted and reaches TimerList.Interval.
    ''' </summary>
    <Fact>
    Public Sub IntervalOutOfRangeIsRefused()
        Dim main As FrmMain = Start()
        Dim messages As New List(Of String)
        For Each text As String In {"0", "65536", "1.5", "x"}
            AnswerInputBox(text)
            AnswerMessageBox(messages)
            main.MnuOptionsTimer.PerformClick()
        Next
        Assert.Equal(1000, CInt(Settings.TimerInterval))
        Assert.Equal(Enumerable.Repeat(Resources.FormStrings.InvalidInput, 4), messages)
        AnswerInputBox("65535")
        main.MnuOptionsTimer.PerformClick()
        Assert.Equal(65535, main.TimerList.Interval)
    End Sub

    ''' <summary>
    ''' With LogMax 3, each block of three readings gives one logged line holding their mean. The
    ''' seven fields give blocks (0.1, 0.1, 0.1) with mean 0.100 and (0.4, 0.4, 0.1) with mean
    ''' 0.300. The seventh reading, 0.4, starts a block that is never completed, so no line is
    ''' written for it.
    ''' </summary>
    <Fact>
    Public Sub LogWritesTheMeanOfLogMaxReadingsUntilStopped()
        Settings.Range = 3
        SetField("0.1")
        Dim main As FrmMain = Start()
        AnswerInputBox("3")
        main.MnuOptionsLog.PerformClick()
        Assert.Equal(3UL, Settings.LogMax)
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        AnswerFileDialog(path)
        main.MnuFileLog.PerformClick()
        Assert.True(main.MnuFileLog.Checked)
        Assert.Equal(Resources.FormStrings.StatusLabelLog & ": " & path, main.StatusLabelLog.Text)
        For Each field As String In {"0.1", "0.1", "0.1", "0.4", "0.4", "0.1", "0.4"}
            SetField(field)
            NextReading(main)
        Next
        main.MnuFileLog.PerformClick()
        Assert.False(main.StatusLabelLog.Visible)
        Dim lines() As String = File.ReadAllLines(path)
        ' Each log line is tab-separated, and its second column holds the formatted reading.
        Assert.Equal({"0.100 T", "0.300 T"}, lines.Select(Function(line) line.Split(ControlChars.Tab)(1)))
        File.Delete(path)
    End Sub

    ''' <summary>
    ''' With LogMax 1, every reading is one log line. Exiting right after one reading must still
    ''' leave exactly that line in the file.
    ''' </summary>
    <Fact>
    Public Sub LogIsCompleteWhenTheProgramEnds()
        Settings.LogMax = 1
        Dim main As FrmMain = Start()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        AnswerFileDialog(path)
        main.MnuFileLog.PerformClick()
        NextReading(main)
        main.MnuFileExit.PerformClick()
        Assert.Single(File.ReadAllLines(path))
        File.Delete(path)
    End Sub
End Class

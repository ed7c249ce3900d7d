Imports System.IO

''' <summary>
''' Drives the program's windows as a user does, on the test's thread: the main window is
''' My.Forms' FrmMain as the start makes it, the field is the stand-in probe's PROBE_FIELD file, and
''' a modal window that a click opens is answered while the click waits for it.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Private ReadOnly fieldFile As String = Path.GetTempFileName()

    Protected Sub New()
        MySettings.Default.Reset()
        Environment.SetEnvironmentVariable("PROBE_COUNT", Nothing)
        Environment.SetEnvironmentVariable("PROBE_FIELD", fieldFile)
        SetField("0")
    End Sub

    Friend Shared ReadOnly Property Settings As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property

    Protected Sub SetField(text As String)
        File.WriteAllText(fieldFile, text)
    End Sub

    ''' <summary>
    ''' The main window, loaded and showing its first reading.
    ''' </summary>
    Protected Function Start() As FrmMain
        Dim main As FrmMain = MyProject.Forms.FrmMain
        main.Show()
        WaitFor(Function() main.LabelDisplay.Text <> "")
        Return main
    End Function

    ''' <summary>
    ''' Pumps the windows' messages until condition holds, for at most five seconds.
    ''' </summary>
    Protected Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>
    ''' Waits until the display shows a new reading, and gives it.
    ''' </summary>
    Protected Shared Function NextReading(main As FrmMain) As String
        main.LabelDisplay.Text = ""
        WaitFor(Function() main.LabelDisplay.Text <> "")
        Return main.LabelDisplay.Text
    End Function

    Private Shared ReadOnly answered As New List(Of Form)

    ''' <summary>
    ''' Lets answer handle the next modal window of type T that shows.
    ''' </summary>
    Protected Shared Sub Answer(Of T As Form)(answer As Action(Of T))
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                Dim window As T = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                If window Is Nothing Then Return
                timer.Dispose()
                answered.Add(window)
                answer(window)
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Types text into the next InputBox and clicks its OK.
    ''' </summary>
    Protected Shared Sub AnswerInputBox(text As String)
        Answer(Of Form)(
            Sub(box)
                box.Controls.OfType(Of TextBox)().Single().Text = text
                DirectCast(box.AcceptButton, Button).PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Types path as the file name into the next file dialog and clicks its Open or Save.
    ''' </summary>
    Protected Shared Sub AnswerFileDialog(path As String)
        Answer(Of Form)(
            Sub(window)
                Dim controls As IEnumerable(Of Control) = window.Controls.Cast(Of Control)()
                controls.OfType(Of ComboBox)().Single(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                controls.OfType(Of Button)().Single(Function(button) button.Text = "Open" OrElse button.Text = "Save").PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' What the stand-in probe was told, from its memory.
    ''' </summary>
    Protected Shared Function ProbeMemory(probe As UsbLibrary.UsbDevice, name As String) As Object
        Return GetType(UsbLibrary.UsbDevice).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(probe)
    End Function

    ''' <summary>
    ''' Closes the next message box, keeping its text in messages.
    ''' </summary>
    Protected Shared Sub AnswerMessageBox(messages As List(Of String))
        Answer(Of Form)(
            Sub(box)
                messages.Add(CStr(box.GetType().GetProperty("UIAMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.DialogResult = DialogResult.OK
            End Sub)
    End Sub

    ''' <summary>
    ''' A control of the window by name, for those the designer made Private.
    ''' </summary>
    Protected Shared Function Find(window As Form, name As String) As Control
        Return window.Controls.Find(name, True).Single()
    End Function

    Protected Shared Sub Click(window As Form, name As String)
        DirectCast(Find(window, name), Button).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window As Form In Application.OpenForms.OfType(Of Form)().ToArray()
            window.Close()
        Next
        Application.DoEvents()
        File.Delete(fieldFile)
    End Sub
End Class

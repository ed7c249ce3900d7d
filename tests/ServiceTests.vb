Imports System.IO

''' <summary>
''' Help, about, probe information, device data, temperature and linearization tables.
''' </summary>
Public Class ServiceTests
    Inherits Ui

    ''' <summary>
    ''' The help content, index and search items are only clicked here, and nothing is asserted
    ''' about them.
    ''' </summary>
    <Fact>
    Public Sub HelpOpensAtTheDialogsTopicAndAboutNamesTheProgram()
        Dim main As FrmMain = Start()
        main.MnuHelpContent.PerformClick()
        main.MnuHelpIndex.PerformClick()
        main.MnuHelpSearch.PerformClick()
        Dim topic As String = ""
        ' The answer handler runs once the filter dialog is shown. It reads back the navigator and
        ' keyword that GetHelp registered on that dialog, so F1 opens the help file at
        ' Settings.htm as a topic.
        Answer(Of DlgFilter)(
            Sub(dlg)
                topic = HelpSupport.DialogHelp.GetHelpNavigator(dlg).ToString() & " " & HelpSupport.DialogHelp.GetHelpKeyword(dlg)
                dlg.ButtonCancel.PerformClick()
            End Sub)
        main.MnuSettingsFilter.PerformClick()
        Assert.Equal("Topic Settings.htm", topic)
        Assert.Equal(Path.Combine(Application.StartupPath, "Teslameter.chm"), HelpSupport.DialogHelp.HelpNamespace)
        Dim messages As New List(Of String)
        AnswerMessageBox(messages)
        main.MnuHelpAbout.PerformClick()
        AnswerMessageBox(messages)
        main.MnuHelpProbe.PerformClick()
        ' The probe information starts with serial number 1001, which GetDevices gives the first
        ' attached probe (1001 plus its list index).
        Assert.StartsWith("Teslameter" & vbCrLf & "Version 1.0.0.0" & vbCrLf & "Copyright", messages(0))
        Assert.StartsWith(Resources.FormStrings.ProbeSerialNo & ": 1001" & vbCrLf, messages(1))
    End Sub

    ''' <summary>
    ''' Service dialog edits reach the probe only on OK. With PROBE_COUNT 3 the serials are 1001 to
    ''' 1003, so index 2 picks 1003, and the service setting makes the Service menu visible.
    ''' </summary>
    <Fact>
    Public Sub DeviceDataIsWrittenToTheProbeOnOkOnly()
        Environment.SetEnvironmentVariable("PROBE_COUNT", "3")
        Settings.Service = True
        Dim main As FrmMain = Start()
        Assert.True(main.MnuService.Visible)
        main.ComboBoxSerNo.SelectedIndex = 2
        Dim probe As UsbLibrary.UsbDevice = main.myProbe
        Answer(Of DlgService)(
            Sub(dlg)
                Assert.Equal("1003", dlg.TextSerial.Text)
                Assert.Equal("HU-ST1-184605", dlg.ComboName.Text)
                Assert.True(dlg.CheckNtc.Checked)
                dlg.TextSerial.Text = "2003"
                dlg.ComboName.Text = "HU-PA1-4805"
                ' The comma entry "5,5" ends up in the probe as 5.5, and "1E-7" is read back
                ' through CStr as "1E-07".
                dlg.ComboSensitivity.Text = "5,5"
                dlg.ComboResolution.Text = "1E-7"
                dlg.ComboCalibrated.Text = "3"
                dlg.ComboMaximum.Text = "5"
                dlg.CheckNtc.Checked = False
                dlg.ButtonOk.PerformClick()
            End Sub)
        main.MnuServiceDevice.PerformClick()
        Assert.Equal({"2003", "HU-PA1-4805", "5.5", "1E-07", "3", "5", "False"},
                     {probe.GetSerialNumber(), probe.GetName(), probe.GetSensitivity(), probe.GetResolution(),
                      probe.GetCalibrated(), probe.GetMaximumReading(), probe.GetNtc()}.Select(Function(value) CStr(value)))
        ' The probe drop-down shows the new name and serial, so the main form refreshes it after
        ' the write.
        Assert.Equal("HU-PA1-4805 2003", main.DropDownButtonProbes.Text)
        ' Cancelling the serial-number dialog leaves the probe's serial at 2003 even though "9"
        ' was typed.
        Answer(Of DlgService)(
            Sub(dlg)
                dlg.TextSerial.Text = "9"
                dlg.ButtonCancel.PerformClick()
            End Sub)
        main.MnuServiceSerialNo.PerformClick()
        Assert.Equal(2003, probe.GetSerialNumber())
    End Sub

    ''' <summary>
    ''' From T = 25 and R = 10000 the dialog generates eight tab-separated rows of R, T and factor.
    ''' Writing the table to the probe and reading it back returns the same text with comma
    ''' decimals. Saving and loading reproduce the read-back text and store the path in
    ''' Settings.FileTemp.
    ''' </summary>
    <Fact>
    Public Sub TemperatureTableIsGeneratedWrittenReadSavedAndLoaded()
        Dim main As FrmMain = Start()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim generated As String = "", readBack As String = "", loaded As String = ""
        Answer(Of DlgTemperature)(
            Sub(dlg)
                Dim list As Control = Find(dlg, "TextList")
                Find(dlg, "TextT").Text = "25"
                Find(dlg, "TextR").Text = "10000"
                Click(dlg, "ButtonGenerate")
                generated = list.Text
                Click(dlg, "ButtonWrite")
                Click(dlg, "ButtonRead")
                readBack = list.Text
                AnswerFileDialog(path)
                Click(dlg, "ButtonSave")
                list.Text = ""
                AnswerFileDialog(path)
                Click(dlg, "ButtonLoad")
                loaded = list.Text
                Click(dlg, "ButtonClose")
            End Sub)
        main.MnuServiceTemperature.PerformClick()
        Dim rows() As String = generated.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(8, rows.Length)
        Assert.Equal("2040.1" & vbTab & "75" & vbTab & "1.0225", rows(0))
        Assert.Equal(generated.Replace(".", ","), readBack)
        Assert.Equal(readBack, loaded)
        Assert.Equal(path, Settings.FileTemp)
        File.Delete(path)
    End Sub

    ''' <summary>
    ''' Ten measured pairs are fitted into a 31-row table, written and read back, then saved and
    ''' loaded. A fit from too few points is refused with a message and leaves the loaded table in
    ''' place.
    ''' </summary>
    <Fact>
    Public Sub LinearizationTableIsFittedWrittenAndReadBack()
        Dim main As FrmMain = Start()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim table As String = "", readBack As String = "", loaded As String = "", singular As String = ""
        Dim messages As New List(Of String)
        Answer(Of DlgLinearization)(
            Sub(dlg)
                ' Ten measured pairs, as many as the fit has coefficients: the probe reads the
                ' field x as x - 0.01 x³, so the table must hold x / (x - 0.01 x³).
                Dim measured As New Text.StringBuilder
                For Each x As Double In {-2.5, -2, -1.5, -1, -0.5, 0.5, 1, 1.5, 2, 2.5}
                    measured.Append(x.ToString() & vbTab & (x - 0.01 * x ^ 3).ToString() & vbCrLf)
                Next
                Find(dlg, "TextMeas").Text = measured.ToString()
                Click(dlg, "ButtonGenerate")
                table = Find(dlg, "TextProbe").Text
                Click(dlg, "ButtonWrite")
                Click(dlg, "ButtonRead")
                readBack = Find(dlg, "TextProbe").Text
                AnswerFileDialog(path)
                Click(dlg, "ButtonProbeSave")
                Find(dlg, "TextProbe").Text = ""
                AnswerFileDialog(path)
                Click(dlg, "ButtonProbeLoad")
                loaded = Find(dlg, "TextProbe").Text
                ' Two measured points can't fix ten coefficients: the fit says so and the table stays.
                Find(dlg, "TextMeas").Text = "1" & vbTab & "1" & vbCrLf & "2" & vbTab & "2" & vbCrLf
                AnswerMessageBox(messages)
                Click(dlg, "ButtonGenerate")
                singular = Find(dlg, "TextProbe").Text
                Click(dlg, "ButtonClose")
            End Sub)
        main.MnuServiceLinearization.PerformClick()
        ' Exactly one message appears, the one from the singular fit, and the table text stays as
        ' loaded.
        Assert.Equal({"Singular matrix (PolynomFit)"}, messages)
        Assert.Equal(loaded, singular)
        Assert.Equal(readBack, loaded)
        Assert.Equal(path, Settings.FileLin)
        File.Delete(path)
        Dim rows() As String = table.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(31, rows.Length)
        ' The rows run from -3 to 3 in steps of 0.2, so row 15 is 0 and row 20 is 1. At x = -3 the
        ' probe reads -3 + 0.27 = -2.73, and the factor -3 / -2.73 = 1/0.91. At x = 1 the probe
        ' reads 0.99, and the factor is 1/0.99.
        Assert.Equal("-3" & vbTab & (1 / 0.91).ToString("0.000000"), rows(0))
        Assert.Equal("0" & vbTab & "1.000000", rows(15))
        Assert.Equal("1" & vbTab & (1 / 0.99).ToString("0.000000"), rows(20))
        Assert.Equal(table.Replace(".", ","), readBack)
    End Sub

    ''' <summary>
    ''' The matrix is indexed from 1, with columns 1 and 2 holding the coefficients and column 3 the
    ''' right-hand side. Row 1 has a zero in column 1, so elimination must swap in row 2 as the
    ''' pivot.
    ''' </summary>
    <Fact>
    Public Sub GaussEliminationPivotsOnAZeroDiagonal()
        ' 0·a + 1·b = 1 and 2·a + 1·b = 5 give a = 2, b = 1; the first row can't be the pivot.
        Dim matrix(2, 3) As Double
        matrix(1, 2) = 1 : matrix(1, 3) = 1
        matrix(2, 1) = 2 : matrix(2, 2) = 1 : matrix(2, 3) = 5
        Dim q(1) As Double
        ' The arguments go in an array because Invoke writes ByRef parameters back into that
        ' array, which is where q is collected afterwards.
        Dim args() As Object = {2, matrix, q}
        GetType(DlgLinearization).GetMethod("GaussElimination", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New DlgLinearization(), args)
        ' As asserted, q(0) holds b = 1 and q(1) holds a = 2, the reverse of the column order.
        q = DirectCast(args(2), Double())
        Assert.Equal(1, q(0), 9)
        Assert.Equal(2, q(1), 9)
    End Sub
End Class

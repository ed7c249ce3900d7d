Imports System.ComponentModel
Imports System.IO
Imports UsbLibrary
Imports FormText = Teslameter.My.Resources.FormStrings

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Private Fields"

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this probe's events. Assigning another UsbDevice
    ''' here detaches the handlers from the old object and attaches them to the new one. Assigning
    ''' Nothing leaves no events raised.
    ''' </summary>
    Friend WithEvents myProbe As UsbDevice
    Private myProbes() As UsbDevice
    Private maxReset As Boolean
    Private demo As Boolean
    ''' <summary>
    ''' StreamWriter buffers its output, so logged lines reach the file only after Flush, Close or
    ''' Dispose. A writer that is left open also keeps the file handle.
    ''' </summary>
    Private logStream As StreamWriter
    Private logCounter As Integer
    Private logReading As Double
    ''' <summary>
    ''' Single keeps about seven significant digits. Values taken from this array into Double
    ''' arithmetic carry only that precision.
    ''' </summary>
    Private ranges() As Single
    ''' <summary>
    ''' Also Single, with the same precision limit as ranges when mixed with Double readings.
    ''' </summary>
    Private offsets() As Single
    ''' <summary>
    ''' Equals 4π·10⁻⁷ H/m, the magnetic constant that links B in tesla to H in ampere per metre
    ''' through H = B / µ0. For example, 1 mT divided by µ0 gives about 795.8 A/m, and 1 T gives
    ''' about 795 775 A/m. A Const declared without a modifier is Private and shared by all
    ''' instances.
    ''' </summary>
    Const µ0 As Double = 1.2566370614359173E-06
    ''' <summary>
    ''' The labels of Settings.Unit 0 to 4, the ones DlgRelative.CheckError matches.
    ''' </summary>
    Private ReadOnly unitLabels() As String = {"T", "G", "kA/m", "A/cm", "Oe"}
    ''' <summary>
    ''' Settings.Language of MnuLanguageGerman, MnuLanguageEnglish and MnuLanguageFrench.
    ''' </summary>
    Private ReadOnly languages() As String = {"de-DE", "en-US", "fr-FR"}
    ''' <summary>
    ''' LabelDisplay's colours for Settings.DisplayColor 0 to 3: system, black on white, white on
    ''' blue, black on yellow.
    ''' </summary>
    Private ReadOnly backColors() As Color = {SystemColors.Window, Color.White, Color.Blue, Color.Yellow}
    Private ReadOnly foreColors() As Color = {SystemColors.WindowText, Color.Black, Color.White, Color.Black}
    ''' <summary>
    ''' The highest and lowest reading shown since maxReset, in the shown unit.
    ''' </summary>
    Private maxValue As Double
    Private minValue As Double

#End Region

#Region "Start and exit"

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        myProbes = UsbDevice.GetDevices()
        demo = myProbes.Length = 0
        For Each probe As UsbDevice In myProbes
            ComboBoxSerNo.Items.Add(probe.GetSerialNumber())
        Next
        ShowTexts()
        CheckItem(MnuUnit, My.Settings.Unit)
        CheckItem(MnuSettingsSampling, 15 - My.Settings.Speed)
        ShowColors()
        ShowMax(My.Settings.MaxEnabled)
        ShowList(My.Settings.ListVisible)
        TimerList.Interval = My.Settings.TimerInterval
        RunTimer(False)
        OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.Filter = OpenFileDialog1.Filter
        MnuOptionsLimit.Checked = My.Settings.LimitEnabled
        ' What only a probe can do is off in demo.
        MnuSettingsZero.Enabled = Not demo
        MnuSettingsLinearization.Enabled = Not demo
        MnuSettingsTemperature.Enabled = Not demo
        MnuService.Enabled = Not demo
        MnuService.Visible = My.Settings.Service
        If Not demo Then ComboBoxSerNo.SelectedIndex = 0
        ShowStatus()
        ' TimerDisplay shows the temperature and the zero once there is a reading.
        StatusLabelTemperature.Visible = False
        StatusLabelZero.Visible = False
        TimerDisplay.Interval = 250
        TimerDisplay.Enabled = Not demo
    End Sub

    Private Sub MnuFileExit_Click(sender As Object, e As EventArgs) Handles MnuFileExit.Click
        ' Closing the main window ends the program; My.Application saves the settings then.
        Close()
    End Sub

    Private Sub FrmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        StopLog()
    End Sub

#End Region

#Region "Reading"

    ''' <summary>
    ''' Makes the chosen probe myProbe: its ranges go into the Range menu after SepRange, its
    ''' corrections into the Settings menu, and the kept filter and speed are sent to it.
    ''' </summary>
    Private Sub ComboBoxSerNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSerNo.SelectedIndexChanged
        myProbe = myProbes(ComboBoxSerNo.SelectedIndex)
        DropDownButtonProbes.Text = myProbe.GetName() & " " & myProbe.GetSerialNumber()
        ranges = myProbe.GetRanges()
        ReDim offsets(ranges.Length - 1)
        Do While MnuRange.DropDownItems.Count > 2
            MnuRange.DropDownItems.RemoveAt(2)
        Loop
        For i As Integer = 0 To ranges.Length - 1
            Dim label As String = If(ranges(i) < 1, CSng(ranges(i) * 1000) & " mT", ranges(i) & " T")
            MnuRange.DropDownItems.Add(New ToolStripMenuItem(label, Nothing, AddressOf MnuRange_Click) With {.Tag = i})
        Next
        If My.Settings.Range >= ranges.Length Then My.Settings.Range = -1
        CheckItem(MnuRange, If(My.Settings.Range < 0, 0, My.Settings.Range + 2))
        MnuSettingsLinearization.Checked = myProbe.GetLinearityCorrection()
        MnuSettingsTemperature.Checked = myProbe.GetTemperatureCorrection()
        SendSettings()
        ShowStatus()
        maxReset = True
    End Sub

    ''' <summary>
    ''' Shows the reading less the zero offset of its range and the relative value, in the unit and
    ''' with the resolution of the range, or that it is beyond the range.
    ''' </summary>
    Private Sub TimerDisplay_Tick(sender As Object, e As EventArgs) Handles TimerDisplay.Tick
        Dim field As Double = myProbe.FluxDensity()
        Dim range As Integer = CurrentRange(field)
        ' Four digits of the range's full scale: 1 mT shows 0.001000 T, 2 T shows 2.000 T. The
        ' logarithm is rounded first, as 0.01 in a Single is a little less than 0.01.
        Dim factor As Double = UnitFactor()
        Dim format As String = "F" & Math.Max(0, 3 - CInt(Math.Floor(Math.Round(Math.Log10(ranges(range) * factor), 6))))
        Dim value As Double = (field - offsets(range) - If(My.Settings.RelativeEnabled, My.Settings.RelativeValue, 0)) * factor
        StatusLabelZero.Visible = offsets(range) <> 0
        If Math.Abs(field) > ranges(range) Then
            LabelDisplay.Text = FormText.Overrange
        Else
            LabelDisplay.Text = value.ToString(format) & " " & unitLabels(My.Settings.Unit)
            If maxReset Then
                maxValue = value
                minValue = value
                maxReset = False
            End If
            maxValue = Math.Max(maxValue, value)
            minValue = Math.Min(minValue, value)
            LabelAbsoluteValue.Text = Math.Max(Math.Abs(maxValue), Math.Abs(minValue)).ToString(format)
            LabelMaxValue.Text = maxValue.ToString(format)
            LabelMinValue.Text = minValue.ToString(format)
            LabelMaxMinValue.Text = (maxValue - minValue).ToString(format)
            Dim outside As Boolean = value < My.Settings.LimitLow * factor OrElse value > My.Settings.LimitHigh * factor
            LabelDisplay.ForeColor = If(My.Settings.LimitEnabled AndAlso outside, Color.Red, foreColors(My.Settings.DisplayColor))
            If logStream IsNot Nothing Then
                ' Each line of the log is the mean of Settings.LogMax readings.
                logReading += value
                logCounter += 1
                If logCounter >= My.Settings.LogMax Then
                    logStream.WriteLine(Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & (logReading / logCounter).ToString(format) & " " & unitLabels(My.Settings.Unit))
                    logReading = 0
                    logCounter = 0
                End If
            End If
        End If
        Dim temperature As Double = myProbe.Temperature()
        StatusLabelTemperature.Visible = Not Double.IsNaN(temperature)
        StatusLabelTemperature.Text = temperature.ToString("0.0") & " °C"
    End Sub

    ''' <summary>
    ''' What a field in tesla is multiplied by to give it in Settings.Unit.
    ''' </summary>
    Private Function UnitFactor() As Double
        Select Case My.Settings.Unit
            Case 1, 4 ' G, Oe
                Return 10000.0
            Case 2 ' kA/m
                Return 1 / µ0 / 1000
            Case 3 ' A/cm
                Return 1 / µ0 / 100
            Case Else ' T
                Return 1.0
        End Select
    End Function

    Private Sub MnuUnit_Click(sender As Object, e As EventArgs) Handles MnuUnitTesla.Click, MnuUnitGauss.Click, MnuUnitAmperePerMeter.Click, MnuUnitAmperePerCentimeter.Click, MnuUnitOersted.Click
        My.Settings.Unit = CByte(MnuUnit.DropDownItems.IndexOf(sender))
        CheckItem(MnuUnit, My.Settings.Unit)
        maxReset = True
    End Sub

    ''' <summary>
    ''' The chosen range, or with Auto the smallest that holds the field, else the largest.
    ''' </summary>
    Private Function CurrentRange(field As Double) As Integer
        If My.Settings.Range >= 0 Then Return My.Settings.Range
        For i As Integer = 0 To ranges.Length - 1
            If Math.Abs(field) <= ranges(i) Then Return i
        Next
        Return ranges.Length - 1
    End Function

    Private Sub MnuRange_Click(sender As Object, e As EventArgs) Handles MenuRangeAuto.Click
        Dim item As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        My.Settings.Range = If(item Is MenuRangeAuto, -1, CInt(item.Tag))
        My.Settings.RangeText = item.Text
        My.Settings.RangeMaxTesla = If(item Is MenuRangeAuto, 0, ranges(My.Settings.Range))
        CheckItem(MnuRange, MnuRange.DropDownItems.IndexOf(item))
    End Sub

#End Region

#Region "Settings"

    ''' <summary>
    ''' The current reading becomes the zero offset of its range.
    ''' </summary>
    Private Sub MnuSettingsZero_Click(sender As Object, e As EventArgs) Handles MnuSettingsZero.Click
        Dim field As Double = myProbe.FluxDensity()
        offsets(CurrentRange(field)) = CSng(field)
    End Sub

    Private Sub MnuSettingsMax_Click(sender As Object, e As EventArgs) Handles MnuSettingsMax.Click
        My.Settings.MaxEnabled = MnuSettingsMax.Checked
        ShowMax(My.Settings.MaxEnabled)
    End Sub

    ''' <summary>
    ''' Shows or hides the Max. Hold panel, row 1 of TableLayoutPanel1, and sizes the window as
    ''' ShowList does for row 2.
    ''' </summary>
    Private Sub ShowMax(isVisible As Boolean)
        PanelMax.Visible = isVisible
        MnuSettingsMax.Checked = isVisible
        TableLayoutPanel1.RowStyles(1).Height = If(isVisible, 50, 0)
        Height = 230 + CInt(TableLayoutPanel1.RowStyles(1).Height + TableLayoutPanel1.RowStyles(2).Height)
    End Sub

    Private Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        maxReset = True
    End Sub

    ''' <summary>
    ''' The relative value is kept in tesla and shown in the dialog in the current unit.
    ''' </summary>
    Private Sub MnuSettingsRelative_Click(sender As Object, e As EventArgs) Handles MnuSettingsRelative.Click
        Using dlg As New DlgRelative
            dlg.CheckRelative.Checked = My.Settings.RelativeEnabled
            dlg.TextRelative.Text = CSng(My.Settings.RelativeValue * UnitFactor()).ToString
            dlg.LabelUnit.Text = unitLabels(My.Settings.Unit)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                My.Settings.RelativeEnabled = dlg.CheckRelative.Checked
                My.Settings.RelativeValue = CSng(CDbl(dlg.TextRelative.Text) / UnitFactor())
                ShowStatus()
                maxReset = True
            End If
        End Using
    End Sub

    Private Sub MnuSettingsFilter_Click(sender As Object, e As EventArgs) Handles MnuSettingsFilter.Click
        Using dlg As New DlgFilter
            dlg.CheckFilter.Checked = My.Settings.FilterEnabled
            dlg.NumericUpDownFilter.Value = My.Settings.FilterPoints
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                My.Settings.FilterEnabled = dlg.CheckFilter.Checked
                My.Settings.FilterPoints = CByte(dlg.NumericUpDownFilter.Value)
                SendSettings()
                ShowStatus()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The items from MnuSpeed4 to MnuSpeed500 send the rate codes 15 down to 1.
    ''' </summary>
    Private Sub MnuSpeed_Click(sender As Object, e As EventArgs) Handles MnuSpeed4.Click, MnuSpeed6.Click, MnuSpeed8.Click, MnuSpeed10.Click, MnuSpeed12.Click, MnuSpeed16a.Click, MnuSpeed16b.Click, MnuSpeed19.Click, MnuSpeed33.Click, MnuSpeed39.Click, MnuSpeed50.Click, MnuSpeed62.Click, MnuSpeed125.Click, MnuSpeed250.Click, MnuSpeed500.Click
        My.Settings.Speed = CByte(15 - MnuSettingsSampling.DropDownItems.IndexOf(sender))
        CheckItem(MnuSettingsSampling, 15 - My.Settings.Speed)
        SendSettings()
    End Sub

    ''' <summary>
    ''' Sends the kept filter and sampling frequency to the probe.
    ''' </summary>
    Private Sub SendSettings()
        If demo Then Return
        myProbe.SetFilter(My.Settings.FilterEnabled, My.Settings.FilterPoints)
        myProbe.SetSpeed(My.Settings.Speed)
    End Sub

    Private Sub MnuSettingsLinearization_Click(sender As Object, e As EventArgs) Handles MnuSettingsLinearization.Click
        myProbe.SetLinearityCorrection(MnuSettingsLinearization.Checked)
        ShowStatus()
    End Sub

    Private Sub MnuSettingsTemperature_Click(sender As Object, e As EventArgs) Handles MnuSettingsTemperature.Click
        myProbe.SetTemperatureCorrection(MnuSettingsTemperature.Checked)
        ShowStatus()
    End Sub

    Private Sub MnuDisplay_Click(sender As Object, e As EventArgs) Handles MnuDisplayColorSystem.Click, MnuDisplayBlackOnWhite.Click, MnuDisplayWhiteOnBlue.Click, MnuDisplayBlackOnYellow.Click
        My.Settings.DisplayColor = CByte(MnuOptionsDisplay.DropDownItems.IndexOf(sender))
        ShowColors()
    End Sub

    Private Sub ShowColors()
        LabelDisplay.BackColor = backColors(My.Settings.DisplayColor)
        LabelDisplay.ForeColor = foreColors(My.Settings.DisplayColor)
        CheckItem(MnuOptionsDisplay, My.Settings.DisplayColor)
    End Sub

    ''' <summary>
    ''' Asks for the limits in the shown unit and marks readings outside them, or, checked again,
    ''' stops marking. The limits are kept in tesla.
    ''' </summary>
    Private Sub MnuOptionsLimit_Click(sender As Object, e As EventArgs) Handles MnuOptionsLimit.Click
        If Not My.Settings.LimitEnabled Then
            Dim unit As String = " [" & unitLabels(My.Settings.Unit) & "]:"
            Dim low As String = InputBox(FormText.LimitLow & unit, MnuOptionsLimit.Text, CSng(My.Settings.LimitLow * UnitFactor()).ToString)
            If Not IsNumeric(low) Then Exit Sub
            Dim high As String = InputBox(FormText.LimitHigh & unit, MnuOptionsLimit.Text, CSng(My.Settings.LimitHigh * UnitFactor()).ToString)
            If Not IsNumeric(high) Then Exit Sub
            My.Settings.LimitLow = CSng(CDbl(low) / UnitFactor())
            My.Settings.LimitHigh = CSng(CDbl(high) / UnitFactor())
        End If
        My.Settings.LimitEnabled = Not My.Settings.LimitEnabled
        MnuOptionsLimit.Checked = My.Settings.LimitEnabled
    End Sub

#End Region

#Region "List, timer and log"

    Private Sub MnuEditShowList_Click(sender As Object, e As EventArgs) Handles MnuEditShowList.Click, ButtonEditShowList.Click
        My.Settings.ListVisible = Not My.Settings.ListVisible
        ShowList(My.Settings.ListVisible)
    End Sub

    ''' <summary>
    ''' Adds the reading, as the display shows it, to the list; TimerList does it every interval.
    ''' </summary>
    Private Sub ButtonCapture_Click(sender As Object, e As EventArgs) Handles ButtonCapture.Click, TimerList.Tick
        TextBox1.AppendText(LabelDisplay.Text & vbCrLf)
    End Sub

    Private Sub MnuFileNewList_Click(sender As Object, e As EventArgs) Handles MnuFileNewList.Click, ButtonFileNewList.Click
        TextBox1.Clear()
    End Sub

    Private Sub MnuFileOpenList_Click(sender As Object, e As EventArgs) Handles MnuFileOpenList.Click, ButtonFileOpenList.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            TextBox1.Text = File.ReadAllText(OpenFileDialog1.FileName)
            My.Settings.ListVisible = True
            ShowList(True)
        End If
    End Sub

    Private Sub MnuFileSaveList_Click(sender As Object, e As EventArgs) Handles MnuFileSaveList.Click, ButtonFileSaveList.Click
        SaveFileDialog1.FileName = ""
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            File.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text)
        End If
    End Sub

    Private Sub MnuEditCut_Click(sender As Object, e As EventArgs) Handles MnuEditCut.Click, ButtonEditCut.Click
        TextBox1.Cut()
    End Sub

    Private Sub MnuEditCopy_Click(sender As Object, e As EventArgs) Handles MnuEditCopy.Click, ButtonEditCopy.Click
        TextBox1.Copy()
    End Sub

    Private Sub MnuEditPaste_Click(sender As Object, e As EventArgs) Handles MnuEditPaste.Click, ButtonEditPaste.Click
        TextBox1.Paste()
    End Sub

    Private Sub MnuEditSelectAll_Click(sender As Object, e As EventArgs) Handles MnuEditSelectAll.Click
        TextBox1.SelectAll()
    End Sub

    Private Sub MnuOptionsTimer_Click(sender As Object, e As EventArgs) Handles MnuOptionsTimer.Click, ButtonOptionsTimer.Click
        Dim interval As ULong = AskNumber(FormText.TimerInterval, MnuOptionsTimer.Text, My.Settings.TimerInterval, UShort.MaxValue)
        If interval = 0 Then Exit Sub
        My.Settings.TimerInterval = CUShort(interval)
        TimerList.Interval = My.Settings.TimerInterval
    End Sub

    Private Sub MnuOptionsTimerStart_Click(sender As Object, e As EventArgs) Handles MnuOptionsTimerStart.Click, ButtonOptionsTimerStart.Click
        My.Settings.ListVisible = True
        ShowList(True)
        RunTimer(True)
    End Sub

    Private Sub MnuOptionsTimerStop_Click(sender As Object, e As EventArgs) Handles MnuOptionsTimerStop.Click, ButtonOptionsTimerPause.Click, ButtonOptionsTimerStop.Click
        RunTimer(False)
    End Sub

    ''' <summary>
    ''' Starts or ends the timed capture. While it runs, Pause stands in the place of Start.
    ''' </summary>
    Private Sub RunTimer(running As Boolean)
        TimerList.Enabled = running
        ButtonOptionsTimerStart.Visible = Not running
        ButtonOptionsTimerPause.Visible = running
        ButtonOptionsTimerStop.Enabled = running
        MnuOptionsTimerStart.Enabled = Not running
        MnuOptionsTimerStop.Enabled = running
    End Sub

    ''' <summary>
    ''' Starts logging into a file the user chooses, or, checked again, stops it.
    ''' </summary>
    Private Sub MnuFileLog_Click(sender As Object, e As EventArgs) Handles MnuFileLog.Click
        If logStream Is Nothing Then
            SaveFileDialog1.FileName = ""
            If SaveFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            logStream = New StreamWriter(SaveFileDialog1.FileName)
            logReading = 0
            logCounter = 0
        Else
            StopLog()
        End If
        MnuFileLog.Checked = logStream IsNot Nothing
        ShowStatus()
    End Sub

    ''' <summary>
    ''' Closes the log file, which writes out what is buffered.
    ''' </summary>
    Private Sub StopLog()
        If logStream Is Nothing Then Return
        logStream.Close()
        logStream = Nothing
    End Sub

    Private Sub MnuOptionsLog_Click(sender As Object, e As EventArgs) Handles MnuOptionsLog.Click
        Dim count As ULong = AskNumber(FormText.LogMax, MnuOptionsLog.Text, My.Settings.LogMax, ULong.MaxValue)
        If count > 0 Then My.Settings.LogMax = count
    End Sub

    ''' <summary>
    ''' Asks for a whole number from 1 to max. Gives 0 when the user cancels or the answer is
    ''' refused.
    ''' </summary>
    Private Function AskNumber(prompt As String, title As String, value As ULong, max As ULong) As ULong
        Dim answer As String = InputBox(prompt, title, value.ToString)
        Dim number As ULong
        If answer = "" Then Return 0
        If ULong.TryParse(answer, number) AndAlso number >= 1 AndAlso number <= max Then Return number
        MsgBox(FormText.InvalidInput, MsgBoxStyle.Exclamation, title)
        Return 0
    End Function

#End Region

#Region "Help and service"

    Private Sub MnuHelpContent_Click(sender As Object, e As EventArgs) Handles MnuHelpContent.Click, ButtonHelp.Click
        Help.ShowHelp(Me, HelpFile, HelpNavigator.TableOfContents)
    End Sub

    Private Sub MnuHelpIndex_Click(sender As Object, e As EventArgs) Handles MnuHelpIndex.Click
        Help.ShowHelp(Me, HelpFile, HelpNavigator.Index)
    End Sub

    Private Sub MnuHelpSearch_Click(sender As Object, e As EventArgs) Handles MnuHelpSearch.Click
        Help.ShowHelp(Me, HelpFile, HelpNavigator.Find, "")
    End Sub

    Private Sub MnuHelpAbout_Click(sender As Object, e As EventArgs) Handles MnuHelpAbout.Click
        With My.Application.Info
            MsgBox(.Title & vbCrLf & "Version " & .Version.ToString & vbCrLf & .Copyright, MsgBoxStyle.Information, MnuHelpAbout.Text)
        End With
    End Sub

    Private Sub MnuHelpProbe_Click(sender As Object, e As EventArgs) Handles MnuHelpProbe.Click
        If demo Then
            MsgBox(FormText.Demo, MsgBoxStyle.Information, MnuHelpProbe.Text)
            Return
        End If
        MsgBox(FormText.ProbeSerialNo & ": " & myProbe.GetSerialNumber() & vbCrLf &
               FormText.MnuServiceName & ": " & myProbe.GetName() & vbCrLf &
               FormText.ProbeSensitivity & ": " & myProbe.GetSensitivity() & " T/V" & vbCrLf &
               FormText.ProbeResolution & ": " & myProbe.GetResolution() & " T" & vbCrLf &
               FormText.ProbeCalibrated & ": " & myProbe.GetCalibrated() & " T" & vbCrLf &
               FormText.ProbeMax & ": " & myProbe.GetMaximumReading() & " T" &
               If(myProbe.GetNtc(), vbCrLf & FormText.MnuServiceNtc, ""), MsgBoxStyle.Information, MnuHelpProbe.Text)
    End Sub

    ''' <summary>
    ''' Fills DlgService from the probe; OK writes the data back to it. Numbers take a decimal
    ''' comma or point, as the dialog lets both through.
    ''' </summary>
    Private Sub MnuServiceDevice_Click(sender As Object, e As EventArgs) Handles MnuServiceDevice.Click, MnuServiceSerialNo.Click, MnuServiceName.Click, MnuServiceSensitivity.Click, MnuServiceResolution.Click, MnuServiceCalibrated.Click, MnuServiceMaximumReading.Click, MnuServiceNtc.Click
        Using dlg As New DlgService
            dlg.TextSerial.Text = myProbe.GetSerialNumber().ToString
            dlg.ComboName.Text = myProbe.GetName()
            dlg.ComboSensitivity.Text = myProbe.GetSensitivity().ToString
            dlg.ComboResolution.Text = myProbe.GetResolution().ToString
            dlg.ComboCalibrated.Text = myProbe.GetCalibrated().ToString
            dlg.ComboMaximum.Text = myProbe.GetMaximumReading().ToString
            dlg.CheckNtc.Checked = myProbe.GetNtc()
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                myProbe.SetSerialNumber(CInt(Val(dlg.TextSerial.Text)))
                myProbe.SetName(dlg.ComboName.Text)
                myProbe.SetSensitivity(Val(dlg.ComboSensitivity.Text.Replace(",", ".")))
                myProbe.SetResolution(Val(dlg.ComboResolution.Text.Replace(",", ".")))
                myProbe.SetCalibrated(Val(dlg.ComboCalibrated.Text.Replace(",", ".")))
                myProbe.SetMaximumReading(Val(dlg.ComboMaximum.Text.Replace(",", ".")))
                myProbe.SetNtc(dlg.CheckNtc.Checked)
                ComboBoxSerNo.Items(ComboBoxSerNo.SelectedIndex) = myProbe.GetSerialNumber()
                DropDownButtonProbes.Text = myProbe.GetName() & " " & myProbe.GetSerialNumber()
            End If
        End Using
    End Sub

    Private Sub MnuServiceTemperature_Click(sender As Object, e As EventArgs) Handles MnuServiceTemperature.Click
        Using dlg As New DlgTemperature With {.myProbe = myProbe}
            dlg.ShowDialog(Me)
        End Using
    End Sub

    Private Sub MnuServiceLinearization_Click(sender As Object, e As EventArgs) Handles MnuServiceLinearization.Click
        Using dlg As New DlgLinearization With {.myProbe = myProbe}
            dlg.ShowDialog(Me)
        End Using
    End Sub

#End Region

#Region "Texts and checks"

    Private Sub MnuLanguage_Click(sender As Object, e As EventArgs) Handles MnuLanguageGerman.Click, MnuLanguageEnglish.Click, MnuLanguageFrench.Click
        My.Settings.Language = languages(MnuOptionsLanguage.DropDownItems.IndexOf(sender))
        ShowTexts()
        ShowStatus()
    End Sub

    ''' <summary>
    ''' Shows every text of the window in Settings.Language. The dialogs read FormText when they
    ''' open, so they take it too.
    ''' </summary>
    Private Sub ShowTexts()
        FormText.Culture = New Globalization.CultureInfo(My.Settings.Language)
        CheckItem(MnuOptionsLanguage, Array.IndexOf(languages, My.Settings.Language))
        ShowTexts(Controls)
        If demo Then
            DropDownButtonProbes.Text = FormText.Demo
            LabelDisplay.Text = FormText.DemoDisplay
        End If
    End Sub

    ''' <summary>
    ''' Each control and menu item whose name is a key of FormText takes that text.
    ''' </summary>
    Private Sub ShowTexts(controls As Control.ControlCollection)
        For Each ctrl As Control In controls
            Dim text As String = FormText.ResourceManager.GetString(ctrl.Name, FormText.Culture)
            If text IsNot Nothing Then ctrl.Text = text
            If TypeOf ctrl Is ToolStrip Then ShowTexts(DirectCast(ctrl, ToolStrip).Items)
            ShowTexts(ctrl.Controls)
        Next
    End Sub

    Private Sub ShowTexts(items As ToolStripItemCollection)
        For Each item As ToolStripItem In items
            Dim text As String = FormText.ResourceManager.GetString(item.Name, FormText.Culture)
            If text IsNot Nothing Then item.Text = text
            If TypeOf item Is ToolStripDropDownItem Then ShowTexts(DirectCast(item, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

    ''' <summary>
    ''' The status labels show what is on.
    ''' </summary>
    Private Sub ShowStatus()
        StatusLabelRelative.Visible = My.Settings.RelativeEnabled
        StatusLabelFilter.Visible = My.Settings.FilterEnabled
        StatusLabelLog.Visible = logStream IsNot Nothing
        If logStream IsNot Nothing Then StatusLabelLog.Text = FormText.StatusLabelLog & ": " & DirectCast(logStream.BaseStream, FileStream).Name
        StatusLabelLin.Visible = MnuSettingsLinearization.Checked
        StatusLabelTemp.Visible = MnuSettingsTemperature.Checked
    End Sub

    ''' <summary>
    ''' Checks the menu's item at index and no other.
    ''' </summary>
    Private Shared Sub CheckItem(menu As ToolStripMenuItem, index As Integer)
        For i As Integer = 0 To menu.DropDownItems.Count - 1
            If TypeOf menu.DropDownItems(i) Is ToolStripMenuItem Then
                DirectCast(menu.DropDownItems(i), ToolStripMenuItem).Checked = (i = index)
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Disposing this container disposes every component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class

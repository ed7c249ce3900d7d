''' <summary>
''' Range, max hold, zero, relative, filter, sampling frequency, corrections, display colour,
''' limits and probe choice.
''' </summary>
Public Class SettingsTests
    Inherits Ui

    ''' <summary>
    ''' The first two drop-down items of the range menu are skipped; the five after them are the
    ''' fixed ranges. DropDownItems(3) is therefore the second range, 10 mT, stored as Range 1 with
    ''' a maximum of 0.01 T. In it, 0.005 T shows five decimals, and 0.05 T exceeds 0.01 T, so the
    ''' display says Overrange.
    ''' </summary>
    <Fact>
    Public Sub RangeSetsResolutionAndSaysWhenTheReadingIsBeyondIt()
        SetField("0.005")
        Dim main As FrmMain = Start()
        Dim labels = main.MnuRange.DropDownItems.Cast(Of ToolStripItem)().Skip(2).Select(Function(item) item.Text)
        Assert.Equal({"1 mT", "10 mT", "100 mT", "1 T", "2 T"}, labels)
        main.MnuRange.DropDownItems(3).PerformClick()
        Assert.Equal(1, Settings.Range)
        Assert.Equal("10 mT", Settings.RangeText)
        Assert.Equal(0.01, Settings.RangeMaxTesla, 6)
        Assert.Equal("0.00500 T", NextReading(main))
        SetField("0.05")
        Assert.Equal(Resources.FormStrings.Overrange, NextReading(main))
    End Sub

    ''' <summary>
    ''' Auto range shows 0.05 T with four decimals, as the 100 mT range does, and -1.5 T with three,
    ''' as in 2 T. 2.5 T is beyond the largest range, 2 T, so it shows Overrange.
    ''' </summary>
    <Fact>
    Public Sub AutoRangePicksTheRangeThatHoldsTheReading()
        Settings.Range = -1
        SetField("0.05")
        Dim main As FrmMain = Start()
        Assert.True(main.MenuRangeAuto.Checked)
        Assert.Equal("0.0500 T", NextReading(main))
        SetField("-1.5")
        Assert.Equal("-1.500 T", NextReading(main))
        SetField("2.5")
        Assert.Equal(Resources.FormStrings.Overrange, NextReading(main))
    End Sub

    <Fact>
    Public Sub MaxHoldFollowsTheReadingsUntilReset()
        Settings.Range = 3
        SetField("0.1")
        Dim main As FrmMain = Start()
        Dim panel As Control = Find(main, "PanelMax")
        ' Hiding the max panel shrinks the window by 50 pixels. Showing it again brings the panel
        ' back.
        Dim height As Integer = main.Height
        main.MnuSettingsMax.PerformClick()
        Assert.False(panel.Visible)
        Assert.False(Settings.MaxEnabled)
        Assert.Equal(height - 50, main.Height)
        main.MnuSettingsMax.PerformClick()
        Assert.True(panel.Visible)
        SetField("0.3")
        NextReading(main)
        SetField("-0.2")
        NextReading(main)
        Dim values = {"LabelAbsoluteValue", "LabelMaxValue", "LabelMinValue", "LabelMaxMinValue"}
        ' After 0.3 and -0.2 the maximum is 0.300 and the minimum -0.200, and the spread is 0.3 -
        ' (-0.2) = 0.500. The absolute box shows 0.300, the larger magnitude.
        Assert.Equal({"0.300", "0.300", "-0.200", "0.500"}, values.Select(Function(name) Find(main, name).Text))
        main.ButtonReset.PerformClick()
        SetField("0.05")
        NextReading(main)
        ' After a reset only the 0.05 reading counts, so maximum, minimum and absolute value are
        ' all 0.050 and the spread is 0.000.
        Assert.Equal({"0.050", "0.050", "0.050", "0.000"}, values.Select(Function(name) Find(main, name).Text))
    End Sub

    ''' <summary>
    ''' Zero taken at 0.0002 T falls in the range shown with six decimals, so 0.0002 reads 0.000000
    ''' T and 0.0005 reads 0.0005 - 0.0002 = 0.000300 T. At 0.5 T auto range moves to another range,
    ''' where the zero is not applied, so the reading is the full 0.500 T and the zero status label
    ''' hides.
    ''' </summary>
    <Fact>
    Public Sub ZeroIsTakenOffReadingsOfItsRange()
        Settings.Range = -1
        SetField("0.0002")
        Dim main As FrmMain = Start()
        Dim status As ToolStripItem = main.StatusStrip1.Items("StatusLabelZero")
        Assert.False(status.Visible)
        main.MnuSettingsZero.PerformClick()
        Assert.Equal("0.000000 T", NextReading(main))
        Assert.True(status.Visible)
        SetField("0.0005")
        Assert.Equal("0.000300 T", NextReading(main))
        SetField("0.5")
        Assert.Equal("0.500 T", NextReading(main))
        Assert.False(status.Visible)
    End Sub

    ''' <summary>
    ''' In gauss, 0.05 T displays as 500 G, and Button1 copies that display value into the relative
    ''' box. The relative value is stored back in tesla as 0.05, so a later 0.06 T shows 0.01 T =
    ''' 100 G.
    ''' </summary>
    <Fact>
    Public Sub RelativeValueFromTheDisplayIsTakenOff()
        Settings.Range = 3
        Settings.Unit = 1
        SetField("0.05")
        Dim main As FrmMain = Start()
        Answer(Of DlgRelative)(
            Sub(dlg)
                Assert.Equal("G", dlg.LabelUnit.Text)
                dlg.CheckRelative.Checked = True
                dlg.Button1.PerformClick()
                Assert.Equal("500", dlg.TextRelative.Text)
                dlg.ButtonOk.PerformClick()
            End Sub)
        main.MnuSettingsRelative.PerformClick()
        Assert.True(Settings.RelativeEnabled)
        Assert.Equal(0.05, Settings.RelativeValue, 6)
        Assert.True(main.StatusLabelRelative.Visible)
        SetField("0.06")
        Assert.Equal("100 G", NextReading(main))
    End Sub

    ''' <summary>
    ''' OK leaves the dialog open (DialogResult None) for "abc", "2" and "-2", and accepts "1.999".
    ''' Only the accepted value is stored.
    ''' </summary>
    <Fact>
    Public Sub RelativeDialogRefusesABadValue()
        Dim main As FrmMain = Start()
        Dim results As New List(Of DialogResult)
        Answer(Of DlgRelative)(
            Sub(dlg)
                dlg.CheckRelative.Checked = True
                For Each text As String In {"abc", "2", "-2", "1.999"}
                    dlg.TextRelative.Text = text
                    dlg.ButtonOk.PerformClick()
                    results.Add(dlg.DialogResult)
                Next
            End Sub)
        main.MnuSettingsRelative.PerformClick()
        Assert.Equal(New DialogResult() {DialogResult.None, DialogResult.None, DialogResult.None, DialogResult.OK}, results.ToArray())
        Assert.Equal(1.999, Settings.RelativeValue, 6)
    End Sub

    ''' <summary>
    ''' The filter dialog starts at 5 points. OK stores the choice in Settings and writes it into
    ''' the probe fields filterEnabled and filterPoints. Cancel changes neither.
    ''' </summary>
    <Fact>
    Public Sub FilterIsKeptAndSentToTheProbe()
        Dim main As FrmMain = Start()
        Answer(Of DlgFilter)(
            Sub(dlg)
                Assert.Equal(5D, dlg.NumericUpDownFilter.Value)
                dlg.CheckFilter.Checked = True
                dlg.NumericUpDownFilter.Value = 7
                dlg.ButtonOK.PerformClick()
            End Sub)
        main.MnuSettingsFilter.PerformClick()
        Assert.True(Settings.FilterEnabled)
        Assert.Equal(7, CInt(Settings.FilterPoints))
        Assert.True(main.StatusLabelFilter.Visible)
        Assert.Equal(True, ProbeMemory(main.myProbe, "filterEnabled"))
        Assert.Equal(CByte(7), ProbeMemory(main.myProbe, "filterPoints"))
        Answer(Of DlgFilter)(
            Sub(dlg)
                dlg.CheckFilter.Checked = False
                dlg.ButtonCancel.PerformClick()
            End Sub)
        main.MnuSettingsFilter.PerformClick()
        Assert.True(Settings.FilterEnabled)
        Assert.Equal(True, ProbeMemory(main.myProbe, "filterEnabled"))
    End Sub

    ''' <summary>
    ''' The default rate item is MnuSpeed4. Choosing MnuSpeed50 stores rate code 5 in Settings and
    ''' in the probe's speed field, and leaves it the only checked item.
    ''' </summary>
    <Fact>
    Public Sub SamplingFrequencySendsItsRateCode()
        Dim main As FrmMain = Start()
        Assert.True(main.MnuSpeed4.Checked)
        main.MnuSpeed50.PerformClick()
        Assert.Equal(5, CInt(Settings.Speed))
        Assert.Equal(CByte(5), ProbeMemory(main.myProbe, "speed"))
        Assert.Equal({main.MnuSpeed50}, main.MnuSettingsSampling.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(item) item.Checked))
    End Sub

    <Fact>
    Public Sub CorrectionsAreSwitchedOnTheProbe()
        Dim main As FrmMain = Start()
        main.MnuSettingsLinearization.PerformClick()
        Assert.True(main.myProbe.GetLinearityCorrection())
        Assert.True(main.StatusLabelLin.Visible)
        Assert.False(main.StatusLabelTemp.Visible)
        main.MnuSettingsTemperature.PerformClick()
        ' The two corrections switch independently: the temperature click leaves linearization on,
        ' and the second linearization click turns it off while temperature correction stays on.
        main.MnuSettingsLinearization.PerformClick()
        Assert.True(main.myProbe.GetTemperatureCorrection())
        Assert.False(main.myProbe.GetLinearityCorrection())
        Assert.True(main.StatusLabelTemp.Visible)
        Assert.False(main.StatusLabelLin.Visible)
    End Sub

    <Fact>
    Public Sub DisplayColorChangesTheDisplay()
        Dim main As FrmMain = Start()
        main.MnuDisplayWhiteOnBlue.PerformClick()
        ' White on blue is DisplayColor 2, and its menu item becomes the only checked colour,
        ' replacing the system colour.
        Assert.Equal(2, CInt(Settings.DisplayColor))
        Assert.Equal(Drawing.Color.Blue, main.LabelDisplay.BackColor)
        Assert.Equal(Drawing.Color.White, main.LabelDisplay.ForeColor)
        Assert.True(main.MnuDisplayWhiteOnBlue.Checked)
        Assert.False(main.MnuDisplayColorSystem.Checked)
    End Sub

    <Fact>
    Public Sub ReadingOutsideTheLimitsIsMarked()
        Settings.Range = 3
        Settings.Unit = 1
        SetField("0.02")
        Dim main As FrmMain = Start()
        ' The limits are entered in the displayed unit, gauss, so -100 G and 100 G are stored as
        ' -0.01 T and 0.01 T. The 0.02 T reading (200 G) lies outside them and turns the display
        ' red, while 0.005 T lies inside and does not.
        AnswerInputBox("-100")
        AnswerInputBox("100")
        main.MnuOptionsLimit.PerformClick()
        Assert.True(Settings.LimitEnabled)
        Assert.Equal(-0.01, Settings.LimitLow, 6)
        Assert.Equal(0.01, Settings.LimitHigh, 6)
        NextReading(main)
        Assert.Equal(Drawing.Color.Red, main.LabelDisplay.ForeColor)
        SetField("0.005")
        NextReading(main)
        Assert.NotEqual(Drawing.Color.Red, main.LabelDisplay.ForeColor)
        ' A second click on the limit item switches the limits off and unchecks it.
        main.MnuOptionsLimit.PerformClick()
        Assert.False(Settings.LimitEnabled)
        Assert.False(main.MnuOptionsLimit.Checked)
    End Sub

    <Fact>
    Public Sub ChosenProbeBecomesMyProbe()
        ' With two probes the serial combo lists 1001 and 1002. Choosing the second makes it
        ' myProbe and puts its serial in the probe drop-down.
        Environment.SetEnvironmentVariable("PROBE_COUNT", "2")
        Dim main As FrmMain = Start()
        Assert.Equal({1001, 1002}, main.ComboBoxSerNo.Items.Cast(Of Integer)())
        main.ComboBoxSerNo.SelectedIndex = 1
        Assert.Equal(1002, main.myProbe.GetSerialNumber())
        Assert.EndsWith(" 1002", main.DropDownButtonProbes.Text)
    End Sub
End Class

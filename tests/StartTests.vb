<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Start, live reading, unit, language and exit.
''' </summary>
Public Class StartTests
    Inherits Ui

    ''' <summary>
    ''' Saved language, unit and range are applied at start. Range 3 is DropDownItems(5), the two
    ''' leading items plus index 3, and 0.5 T in gauss shows as 5000 G. The Service menu stays
    ''' hidden without the service setting.
    ''' </summary>
    <Fact>
    Public Sub StartAppliesSavedChoicesAndNamesTheProbe()
        Settings.Language = "de-DE"
        Settings.Unit = 1
        Settings.Range = 3
        SetField("0.5")
        Dim main As FrmMain = Start()
        Assert.Equal("Datei", main.MnuFile.Text)
        Assert.True(main.MnuLanguageGerman.Checked)
        Assert.True(main.MnuUnitGauss.Checked)
        Assert.True(DirectCast(main.MnuRange.DropDownItems(5), ToolStripMenuItem).Checked)
        Assert.Equal("5000 G", main.LabelDisplay.Text)
        Assert.Equal("HU-ST1-184605 1001", main.DropDownButtonProbes.Text)
        Assert.False(main.MnuService.Visible)
    End Sub

    ''' <summary>
    ''' With no probe attached, the main form shows the demo text in every language, and in each
    ''' case the text fits within the display label. The display timer and zero stay off. Rate and
    ''' filter choices are still kept in Settings.
    ''' </summary>
    <Fact>
    Public Sub StartWithoutProbeSaysDemo()
        Environment.SetEnvironmentVariable("PROBE_COUNT", "0")
        Dim main As FrmMain = MyProject.Forms.FrmMain
        main.Show()
        Application.DoEvents()
        Assert.Equal(Resources.FormStrings.Demo, main.DropDownButtonProbes.Text)
        Assert.False(main.StatusStrip1.Items("StatusLabelTemperature").Visible)
        Assert.False(main.StatusStrip1.Items("StatusLabelZero").Visible)
        For Each language As ToolStripMenuItem In {main.MnuLanguageGerman, main.MnuLanguageFrench, main.MnuLanguageEnglish}
            language.PerformClick()
            Assert.Equal(Resources.FormStrings.DemoDisplay, main.LabelDisplay.Text)
            Assert.InRange(TextRenderer.MeasureText(main.LabelDisplay.Text, main.LabelDisplay.Font).Width, 1, main.LabelDisplay.ClientSize.Width)
        Next
        Assert.False(main.TimerDisplay.Enabled)
        Assert.False(main.MnuSettingsZero.Enabled)
        main.MnuSpeed50.PerformClick()
        Answer(Of DlgFilter)(Sub(dlg) dlg.ButtonOK.PerformClick())
        main.MnuSettingsFilter.PerformClick()
        Assert.Equal(5, CInt(Settings.Speed))
    End Sub

    <Fact>
    Public Sub DisplayFollowsTheProbe()
        Settings.FilterEnabled = True
        Settings.Range = -1
        ' The field text carries the temperature after the semicolon, so 31 shows as "31.0 °C".
        SetField("0.25;30.5")
        Dim main As FrmMain = Start()
        Assert.Equal(0.25, Val(main.LabelDisplay.Text))
        SetField("-0.125;31")
        ' The display refreshes on its own timer, so the test waits for the new value instead of
        ' asking for a reading.
        WaitFor(Function() Val(main.LabelDisplay.Text) = -0.125)
        Assert.Equal("31.0 °C", main.StatusStrip1.Items("StatusLabelTemperature").Text)
        Assert.True(main.StatusLabelFilter.Visible)
        Assert.False(main.StatusLabelRelative.Visible)
    End Sub

    <Fact>
    Public Sub UnitShowsTheFieldConverted()
        SetField("0.001")
        Dim main As FrmMain = Start()
        ' Each tuple is a unit's menu item, the expected value for 1 mT and the unit suffix: 10 G,
        ' 10 Oe, 0.7957747 kA/m (0.001 / (4π × 10⁻⁷) A/m) and 7.957747 A/cm.
        Dim units = {(main.MnuUnitGauss, 10.0, " G"), (main.MnuUnitAmperePerMeter, 0.7957747, " kA/m"),
                     (main.MnuUnitAmperePerCentimeter, 7.957747, " A/cm"), (main.MnuUnitOersted, 10.0, " Oe"),
                     (main.MnuUnitTesla, 0.001, " T")}
        For Each unit In units
            unit.Item1.PerformClick()
            Dim reading As String = NextReading(main)
            ' Readings are compared within 0.1 percent, since the display rounds them.
            Assert.InRange(Val(reading) / unit.Item2, 0.999, 1.001)
            Assert.EndsWith(unit.Item3, reading)
            Assert.True(unit.Item1.Checked)
            Assert.Equal(1, main.MnuUnit.DropDownItems.OfType(Of ToolStripMenuItem).Count(Function(item) item.Checked))
        Next
        ' Tesla is the last unit clicked, so Settings.Unit ends at 0.
        Assert.Equal(0, CInt(Settings.Unit))
    End Sub

    ''' <summary>
    ''' French is stored as "fr-FR" and changes the menus and buttons at once, and also the dialogs
    ''' opened afterwards.
    ''' </summary>
    <Fact>
    Public Sub LanguageChangesEveryText()
        Dim main As FrmMain = Start()
        main.MnuLanguageFrench.PerformClick()
        Assert.Equal("fr-FR", Settings.Language)
        Assert.True(main.MnuLanguageFrench.Checked)
        Assert.False(main.MnuLanguageEnglish.Checked)
        Assert.Equal("Fichier", main.MnuFile.Text)
        Assert.Equal("Capturer", main.ButtonCapture.Text)
        Assert.Equal("Démarrer la minuterie", main.ButtonOptionsTimerStart.Text)
        Dim dialogTexts As String = ""
        Answer(Of DlgFilter)(
            Sub(dlg)
                dialogTexts = dlg.Text & "|" & dlg.ButtonCancel.Text
                dlg.ButtonCancel.PerformClick()
            End Sub)
        main.MnuSettingsFilter.PerformClick()
        Assert.Equal("Filtre|Annuler", dialogTexts)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgramWithTheSettingsSaved()
        ' A value taken from the clock ticks (0 to 99.999) differs between runs, so a value saved
        ' by an earlier run cannot pass the final check.
        Dim value As Single = (Date.Now.Ticks Mod 100000) / 1000.0F
        Settings.RelativeValue = value
        Dim maxBoxDrawn As Boolean
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                Dim main As FrmMain = Application.OpenForms.OfType(Of FrmMain)().FirstOrDefault()
                ' The handler waits until the main form exists and its display shows text before
                ' it exits the program.
                If main Is Nothing OrElse main.LabelDisplay.Text = "" Then Return
                timer.Dispose()
                ' Mono draws a Fixed3D label's text only with compatible text rendering.
                maxBoxDrawn = DirectCast(Find(main, "LabelMaxValue"), Label).UseCompatibleTextRendering
                main.MnuFileExit.PerformClick()
            End Sub
        timer.Start()
        ' Main runs the program's message loop and returns only after exit has closed every form.
        MyApplication.Main(New String() {})
        Assert.Empty(Application.OpenForms)
        Assert.True(maxBoxDrawn)
        ' The setting is cleared in memory and then reloaded, so the assertion sees the value that
        ' exit saved.
        Settings.RelativeValue = 0
        Settings.Reload()
        Assert.Equal(value, Settings.RelativeValue)
    End Sub
End Class

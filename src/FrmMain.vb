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
        If Not demo Then ComboBoxSerNo.SelectedIndex = 0
        ShowStatus()
        TimerDisplay.Interval = 250
        TimerDisplay.Enabled = Not demo
    End Sub

    Private Sub MnuFileExit_Click(sender As Object, e As EventArgs) Handles MnuFileExit.Click
        ' Closing the main window ends the program; My.Application saves the settings then.
        Close()
    End Sub

#End Region

#Region "Reading"

    Private Sub ComboBoxSerNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSerNo.SelectedIndexChanged
        myProbe = myProbes(ComboBoxSerNo.SelectedIndex)
        DropDownButtonProbes.Text = myProbe.GetName() & " " & myProbe.GetSerialNumber()
    End Sub

    Private Sub TimerDisplay_Tick(sender As Object, e As EventArgs) Handles TimerDisplay.Tick
        Dim field As Double = myProbe.FluxDensity()
        LabelDisplay.Text = (field * UnitFactor()).ToString("0.000000") & " " & unitLabels(My.Settings.Unit)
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
    End Sub

#End Region

#Region "Texts and checks"

    Private Sub MnuLanguage_Click(sender As Object, e As EventArgs) Handles MnuLanguageGerman.Click, MnuLanguageEnglish.Click, MnuLanguageFrench.Click
        My.Settings.Language = languages(MnuOptionsLanguage.DropDownItems.IndexOf(sender))
        ShowTexts()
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
            LabelDisplay.Text = FormText.Demo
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
        StatusLabelZero.Visible = False
        StatusLabelLog.Visible = logStream IsNot Nothing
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

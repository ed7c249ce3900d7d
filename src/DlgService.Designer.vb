<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgService
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelSerial = New System.Windows.Forms.Label()
        Me.TextSerial = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.LabelSensitivity = New System.Windows.Forms.Label()
        Me.LabelResolution = New System.Windows.Forms.Label()
        Me.ComboName = New System.Windows.Forms.ComboBox()
        Me.ComboSensitivity = New System.Windows.Forms.ComboBox()
        Me.LabelSensitivityUnit = New System.Windows.Forms.Label()
        Me.ComboResolution = New System.Windows.Forms.ComboBox()
        Me.LabelResolutionUnit = New System.Windows.Forms.Label()
        Me.LabelCalibratedUnit = New System.Windows.Forms.Label()
        Me.ComboCalibrated = New System.Windows.Forms.ComboBox()
        Me.LabelCalibrated = New System.Windows.Forms.Label()
        Me.LabelMaximumTesla = New System.Windows.Forms.Label()
        Me.ComboMaximum = New System.Windows.Forms.ComboBox()
        Me.LabelMaximum = New System.Windows.Forms.Label()
        Me.CheckNtc = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonOk, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(130, 217)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ButtonOk
        '
        Me.ButtonOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOk.Location = New System.Drawing.Point(3, 3)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(67, 23)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(76, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(67, 23)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "Abbrechen"
        '
        'LabelSerial
        '
        Me.LabelSerial.AutoSize = True
        Me.LabelSerial.Location = New System.Drawing.Point(12, 20)
        Me.LabelSerial.Name = "LabelSerial"
        Me.LabelSerial.Size = New System.Drawing.Size(76, 13)
        Me.LabelSerial.TabIndex = 1
        Me.LabelSerial.Text = "Serial Number:"
        '
        'TextSerial
        '
        Me.TextSerial.Location = New System.Drawing.Point(130, 17)
        Me.TextSerial.Name = "TextSerial"
        Me.TextSerial.Size = New System.Drawing.Size(100, 20)
        Me.TextSerial.TabIndex = 2
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Location = New System.Drawing.Point(12, 46)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(38, 13)
        Me.LabelName.TabIndex = 3
        Me.LabelName.Text = "Name:"
        '
        'LabelSensitivity
        '
        Me.LabelSensitivity.AutoSize = True
        Me.LabelSensitivity.Location = New System.Drawing.Point(12, 73)
        Me.LabelSensitivity.Name = "LabelSensitivity"
        Me.LabelSensitivity.Size = New System.Drawing.Size(57, 13)
        Me.LabelSensitivity.TabIndex = 5
        Me.LabelSensitivity.Text = "Sensitivity:"
        '
        'LabelResolution
        '
        Me.LabelResolution.AutoSize = True
        Me.LabelResolution.Location = New System.Drawing.Point(12, 100)
        Me.LabelResolution.Name = "LabelResolution"
        Me.LabelResolution.Size = New System.Drawing.Size(60, 13)
        Me.LabelResolution.TabIndex = 7
        Me.LabelResolution.Text = "Resolution:"
        '
        'ComboName
        '
        Me.ComboName.FormattingEnabled = True
        Me.ComboName.Items.AddRange(New Object() {"HU-ST1-184605", "HU-SA1-264605", "HU-PT1-164005", "HU-PA1-4805"})
        Me.ComboName.Location = New System.Drawing.Point(130, 43)
        Me.ComboName.Name = "ComboName"
        Me.ComboName.Size = New System.Drawing.Size(121, 21)
        Me.ComboName.TabIndex = 9
        '
        'ComboSensitivity
        '
        Me.ComboSensitivity.FormattingEnabled = True
        Me.ComboSensitivity.Items.AddRange(New Object() {"6"})
        Me.ComboSensitivity.Location = New System.Drawing.Point(130, 70)
        Me.ComboSensitivity.Name = "ComboSensitivity"
        Me.ComboSensitivity.Size = New System.Drawing.Size(121, 21)
        Me.ComboSensitivity.TabIndex = 10
        '
        'LabelSensitivityUnit
        '
        Me.LabelSensitivityUnit.AutoSize = True
        Me.LabelSensitivityUnit.Location = New System.Drawing.Point(257, 73)
        Me.LabelSensitivityUnit.Name = "LabelSensitivityUnit"
        Me.LabelSensitivityUnit.Size = New System.Drawing.Size(26, 13)
        Me.LabelSensitivityUnit.TabIndex = 11
        Me.LabelSensitivityUnit.Text = "T/V"
        '
        'ComboResolution
        '
        Me.ComboResolution.FormattingEnabled = True
        Me.ComboResolution.Items.AddRange(New Object() {"1E-6"})
        Me.ComboResolution.Location = New System.Drawing.Point(130, 97)
        Me.ComboResolution.Name = "ComboResolution"
        Me.ComboResolution.Size = New System.Drawing.Size(121, 21)
        Me.ComboResolution.TabIndex = 12
        '
        'LabelResolutionUnit
        '
        Me.LabelResolutionUnit.AutoSize = True
        Me.LabelResolutionUnit.Location = New System.Drawing.Point(257, 100)
        Me.LabelResolutionUnit.Name = "LabelResolutionUnit"
        Me.LabelResolutionUnit.Size = New System.Drawing.Size(14, 13)
        Me.LabelResolutionUnit.TabIndex = 13
        Me.LabelResolutionUnit.Text = "T"
        '
        'LabelCalibratedUnit
        '
        Me.LabelCalibratedUnit.AutoSize = True
        Me.LabelCalibratedUnit.Location = New System.Drawing.Point(257, 127)
        Me.LabelCalibratedUnit.Name = "LabelCalibratedUnit"
        Me.LabelCalibratedUnit.Size = New System.Drawing.Size(14, 13)
        Me.LabelCalibratedUnit.TabIndex = 16
        Me.LabelCalibratedUnit.Text = "T"
        '
        'ComboCalibrated
        '
        Me.ComboCalibrated.FormattingEnabled = True
        Me.ComboCalibrated.Items.AddRange(New Object() {"2", "3"})
        Me.ComboCalibrated.Location = New System.Drawing.Point(130, 124)
        Me.ComboCalibrated.Name = "ComboCalibrated"
        Me.ComboCalibrated.Size = New System.Drawing.Size(121, 21)
        Me.ComboCalibrated.TabIndex = 15
        '
        'LabelCalibrated
        '
        Me.LabelCalibrated.AutoSize = True
        Me.LabelCalibrated.Location = New System.Drawing.Point(12, 127)
        Me.LabelCalibrated.Name = "LabelCalibrated"
        Me.LabelCalibrated.Size = New System.Drawing.Size(84, 13)
        Me.LabelCalibrated.TabIndex = 14
        Me.LabelCalibrated.Text = "Calibrated up to:"
        '
        'LabelMaximumTesla
        '
        Me.LabelMaximumTesla.AutoSize = True
        Me.LabelMaximumTesla.Location = New System.Drawing.Point(257, 154)
        Me.LabelMaximumTesla.Name = "LabelMaximumTesla"
        Me.LabelMaximumTesla.Size = New System.Drawing.Size(14, 13)
        Me.LabelMaximumTesla.TabIndex = 19
        Me.LabelMaximumTesla.Text = "T"
        '
        'ComboMaximum
        '
        Me.ComboMaximum.FormattingEnabled = True
        Me.ComboMaximum.Items.AddRange(New Object() {"2", "5"})
        Me.ComboMaximum.Location = New System.Drawing.Point(130, 151)
        Me.ComboMaximum.Name = "ComboMaximum"
        Me.ComboMaximum.Size = New System.Drawing.Size(121, 21)
        Me.ComboMaximum.TabIndex = 18
        '
        'LabelMaximum
        '
        Me.LabelMaximum.AutoSize = True
        Me.LabelMaximum.Location = New System.Drawing.Point(12, 154)
        Me.LabelMaximum.Name = "LabelMaximum"
        Me.LabelMaximum.Size = New System.Drawing.Size(92, 13)
        Me.LabelMaximum.TabIndex = 17
        Me.LabelMaximum.Text = "Maximum reading:"
        '
        'CheckNtc
        '
        Me.CheckNtc.AutoSize = True
        Me.CheckNtc.Location = New System.Drawing.Point(15, 188)
        Me.CheckNtc.Name = "CheckNtc"
        Me.CheckNtc.Size = New System.Drawing.Size(92, 17)
        Me.CheckNtc.TabIndex = 20
        Me.CheckNtc.Text = "Contains NTC"
        Me.CheckNtc.UseVisualStyleBackColor = True
        '
        'DlgService
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(288, 258)
        Me.Controls.Add(Me.CheckNtc)
        Me.Controls.Add(Me.LabelMaximumTesla)
        Me.Controls.Add(Me.ComboMaximum)
        Me.Controls.Add(Me.LabelMaximum)
        Me.Controls.Add(Me.LabelCalibratedUnit)
        Me.Controls.Add(Me.ComboCalibrated)
        Me.Controls.Add(Me.LabelCalibrated)
        Me.Controls.Add(Me.LabelResolutionUnit)
        Me.Controls.Add(Me.ComboResolution)
        Me.Controls.Add(Me.LabelSensitivityUnit)
        Me.Controls.Add(Me.ComboSensitivity)
        Me.Controls.Add(Me.ComboName)
        Me.Controls.Add(Me.LabelResolution)
        Me.Controls.Add(Me.LabelSensitivity)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.TextSerial)
        Me.Controls.Add(Me.LabelSerial)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgService"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Data"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Private WithEvents LabelSerial As System.Windows.Forms.Label
    Private WithEvents LabelName As System.Windows.Forms.Label
    Private WithEvents LabelSensitivity As System.Windows.Forms.Label
    Private WithEvents LabelResolution As System.Windows.Forms.Label
    Private WithEvents LabelSensitivityUnit As System.Windows.Forms.Label
    Private WithEvents LabelResolutionUnit As System.Windows.Forms.Label
    Private WithEvents LabelCalibratedUnit As System.Windows.Forms.Label
    Private WithEvents LabelCalibrated As System.Windows.Forms.Label
    Private WithEvents LabelMaximumTesla As System.Windows.Forms.Label
    Private WithEvents LabelMaximum As System.Windows.Forms.Label
    Friend WithEvents TextSerial As System.Windows.Forms.TextBox
    Friend WithEvents ComboName As System.Windows.Forms.ComboBox
    Friend WithEvents ComboSensitivity As System.Windows.Forms.ComboBox
    Friend WithEvents ComboResolution As System.Windows.Forms.ComboBox
    Friend WithEvents ComboCalibrated As System.Windows.Forms.ComboBox
    Friend WithEvents ComboMaximum As System.Windows.Forms.ComboBox
    Friend WithEvents CheckNtc As System.Windows.Forms.CheckBox
End Class

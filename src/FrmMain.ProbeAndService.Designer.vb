Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuOptionsTimerStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DropDownButtonProbes As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ComboBoxSerNo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents MnuEditSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuServiceName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceSensitivity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceResolution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceCalibrated As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceMaximumReading As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettingsLinearization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettingsTemperature As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuOptionsLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceNtc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelDisplay As System.Windows.Forms.Label
    Friend WithEvents MnuLanguageFrench As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuServiceDevice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabelLin As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelTemp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MnuOptionsLimit As System.Windows.Forms.ToolStripMenuItem
End Class

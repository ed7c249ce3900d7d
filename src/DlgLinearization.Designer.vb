<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLinearization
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
        Me.components = New System.ComponentModel.Container()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.TextProbe = New System.Windows.Forms.TextBox()
        Me.ButtonWrite = New System.Windows.Forms.Button()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.ButtonProbeSave = New System.Windows.Forms.Button()
        Me.ButtonProbeLoad = New System.Windows.Forms.Button()
        Me.ButtonMeasure = New System.Windows.Forms.Button()
        Me.TextMeas = New System.Windows.Forms.TextBox()
        Me.ButtonGenerate = New System.Windows.Forms.Button()
        Me.ButtonAuto = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupProbe = New System.Windows.Forms.GroupBox()
        Me.GroupMeas = New System.Windows.Forms.GroupBox()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.ButtonMeasSave = New System.Windows.Forms.Button()
        Me.ButtonMeasLoad = New System.Windows.Forms.Button()
        Me.GroupProbe.SuspendLayout()
        Me.GroupMeas.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(261, 330)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(104, 23)
        Me.ButtonClose.TabIndex = 0
        Me.ButtonClose.Text = "Close"
        '
        'TextProbe
        '
        Me.TextProbe.AcceptsReturn = True
        Me.TextProbe.Location = New System.Drawing.Point(6, 19)
        Me.TextProbe.Multiline = True
        Me.TextProbe.Name = "TextProbe"
        Me.TextProbe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextProbe.Size = New System.Drawing.Size(153, 280)
        Me.TextProbe.TabIndex = 1
        Me.TextProbe.WordWrap = False
        '
        'ButtonWrite
        '
        Me.ButtonWrite.Location = New System.Drawing.Point(165, 141)
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonWrite.Size = New System.Drawing.Size(104, 23)
        Me.ButtonWrite.TabIndex = 2
        Me.ButtonWrite.Text = "Write to Probe"
        Me.ButtonWrite.UseVisualStyleBackColor = True
        '
        'ButtonRead
        '
        Me.ButtonRead.Location = New System.Drawing.Point(165, 170)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(104, 23)
        Me.ButtonRead.TabIndex = 3
        Me.ButtonRead.Text = "Read from Probe"
        Me.ButtonRead.UseVisualStyleBackColor = True
        '
        'ButtonProbeSave
        '
        Me.ButtonProbeSave.Location = New System.Drawing.Point(165, 199)
        Me.ButtonProbeSave.Name = "ButtonProbeSave"
        Me.ButtonProbeSave.Size = New System.Drawing.Size(104, 23)
        Me.ButtonProbeSave.TabIndex = 4
        Me.ButtonProbeSave.Text = "Save to File"
        Me.ButtonProbeSave.UseVisualStyleBackColor = True
        '
        'ButtonProbeLoad
        '
        Me.ButtonProbeLoad.Location = New System.Drawing.Point(165, 228)
        Me.ButtonProbeLoad.Name = "ButtonProbeLoad"
        Me.ButtonProbeLoad.Size = New System.Drawing.Size(104, 23)
        Me.ButtonProbeLoad.TabIndex = 5
        Me.ButtonProbeLoad.Text = "Load from File"
        Me.ButtonProbeLoad.UseVisualStyleBackColor = True
        '
        'ButtonMeasure
        '
        Me.ButtonMeasure.Location = New System.Drawing.Point(242, 19)
        Me.ButtonMeasure.Name = "ButtonMeasure"
        Me.ButtonMeasure.Size = New System.Drawing.Size(104, 23)
        Me.ButtonMeasure.TabIndex = 6
        Me.ButtonMeasure.Text = "Single Point"
        Me.ButtonMeasure.UseVisualStyleBackColor = True
        '
        'TextMeas
        '
        Me.TextMeas.AcceptsReturn = True
        Me.TextMeas.AcceptsTab = True
        Me.TextMeas.Location = New System.Drawing.Point(6, 19)
        Me.TextMeas.Multiline = True
        Me.TextMeas.Name = "TextMeas"
        Me.TextMeas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMeas.Size = New System.Drawing.Size(230, 280)
        Me.TextMeas.TabIndex = 7
        Me.TextMeas.WordWrap = False
        '
        'ButtonGenerate
        '
        Me.ButtonGenerate.Location = New System.Drawing.Point(165, 19)
        Me.ButtonGenerate.Name = "ButtonGenerate"
        Me.ButtonGenerate.Size = New System.Drawing.Size(104, 23)
        Me.ButtonGenerate.TabIndex = 8
        Me.ButtonGenerate.Text = "Generate List"
        Me.ButtonGenerate.UseVisualStyleBackColor = True
        '
        'ButtonAuto
        '
        Me.ButtonAuto.Location = New System.Drawing.Point(242, 48)
        Me.ButtonAuto.Name = "ButtonAuto"
        Me.ButtonAuto.Size = New System.Drawing.Size(104, 23)
        Me.ButtonAuto.TabIndex = 9
        Me.ButtonAuto.Text = "Calibration Curve"
        Me.ButtonAuto.UseVisualStyleBackColor = True
        '
        'GroupProbe
        '
        Me.GroupProbe.Controls.Add(Me.TextProbe)
        Me.GroupProbe.Controls.Add(Me.ButtonWrite)
        Me.GroupProbe.Controls.Add(Me.ButtonRead)
        Me.GroupProbe.Controls.Add(Me.ButtonProbeSave)
        Me.GroupProbe.Controls.Add(Me.ButtonProbeLoad)
        Me.GroupProbe.Controls.Add(Me.ButtonGenerate)
        Me.GroupProbe.Location = New System.Drawing.Point(12, 12)
        Me.GroupProbe.Name = "GroupProbe"
        Me.GroupProbe.Size = New System.Drawing.Size(281, 312)
        Me.GroupProbe.TabIndex = 10
        Me.GroupProbe.TabStop = False
        Me.GroupProbe.Text = "Probe"
        '
        'GroupMeas
        '
        Me.GroupMeas.Controls.Add(Me.ButtonStop)
        Me.GroupMeas.Controls.Add(Me.ButtonMeasSave)
        Me.GroupMeas.Controls.Add(Me.ButtonMeasLoad)
        Me.GroupMeas.Controls.Add(Me.TextMeas)
        Me.GroupMeas.Controls.Add(Me.ButtonAuto)
        Me.GroupMeas.Controls.Add(Me.ButtonMeasure)
        Me.GroupMeas.Location = New System.Drawing.Point(299, 12)
        Me.GroupMeas.Name = "GroupMeas"
        Me.GroupMeas.Size = New System.Drawing.Size(362, 312)
        Me.GroupMeas.TabIndex = 10
        Me.GroupMeas.TabStop = False
        Me.GroupMeas.Text = "Measurement"
        '
        'ButtonStop
        '
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.Location = New System.Drawing.Point(242, 77)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(104, 23)
        Me.ButtonStop.TabIndex = 12
        Me.ButtonStop.Text = "Stop"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'ButtonMeasSave
        '
        Me.ButtonMeasSave.Location = New System.Drawing.Point(242, 199)
        Me.ButtonMeasSave.Name = "ButtonMeasSave"
        Me.ButtonMeasSave.Size = New System.Drawing.Size(104, 23)
        Me.ButtonMeasSave.TabIndex = 10
        Me.ButtonMeasSave.Text = "Save to File"
        Me.ButtonMeasSave.UseVisualStyleBackColor = True
        '
        'ButtonMeasLoad
        '
        Me.ButtonMeasLoad.Location = New System.Drawing.Point(242, 228)
        Me.ButtonMeasLoad.Name = "ButtonMeasLoad"
        Me.ButtonMeasLoad.Size = New System.Drawing.Size(104, 23)
        Me.ButtonMeasLoad.TabIndex = 11
        Me.ButtonMeasLoad.Text = "Load from File"
        Me.ButtonMeasLoad.UseVisualStyleBackColor = True
        '
        'DlgLinearization
        '
        Me.AcceptButton = Me.ButtonClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 365)
        Me.Controls.Add(Me.GroupMeas)
        Me.Controls.Add(Me.GroupProbe)
        Me.Controls.Add(Me.ButtonClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgLinearization"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Linearization"
        Me.GroupProbe.ResumeLayout(False)
        Me.GroupProbe.PerformLayout()
        Me.GroupMeas.ResumeLayout(False)
        Me.GroupMeas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ButtonRead As System.Windows.Forms.Button
    Private WithEvents ButtonWrite As System.Windows.Forms.Button
    Private WithEvents ButtonProbeSave As System.Windows.Forms.Button
    Private WithEvents ButtonProbeLoad As System.Windows.Forms.Button
    Private WithEvents ButtonClose As System.Windows.Forms.Button
    Private WithEvents TextMeas As System.Windows.Forms.TextBox
    Private WithEvents TextProbe As System.Windows.Forms.TextBox
    Private WithEvents ButtonMeasure As System.Windows.Forms.Button
    Private WithEvents ButtonGenerate As System.Windows.Forms.Button
    Private WithEvents ButtonAuto As System.Windows.Forms.Button
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents GroupProbe As System.Windows.Forms.GroupBox
    Private WithEvents ButtonMeasSave As System.Windows.Forms.Button
    Private WithEvents ButtonMeasLoad As System.Windows.Forms.Button
    Private WithEvents GroupMeas As System.Windows.Forms.GroupBox
    Private WithEvents ButtonStop As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTemperature
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonLoad = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.ButtonWrite = New System.Windows.Forms.Button()
        Me.TextList = New System.Windows.Forms.TextBox()
        Me.TextR = New System.Windows.Forms.TextBox()
        Me.TextT = New System.Windows.Forms.TextBox()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.LabelR = New System.Windows.Forms.Label()
        Me.ButtonGenerate = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonLoad
        '
        Me.ButtonLoad.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonLoad.Location = New System.Drawing.Point(249, 212)
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Size = New System.Drawing.Size(104, 23)
        Me.ButtonLoad.TabIndex = 11
        Me.ButtonLoad.Text = "Load from File"
        Me.ButtonLoad.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonSave.Location = New System.Drawing.Point(249, 183)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(104, 23)
        Me.ButtonSave.TabIndex = 10
        Me.ButtonSave.Text = "Save to File"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonClose.Location = New System.Drawing.Point(249, 260)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(104, 23)
        Me.ButtonClose.TabIndex = 6
        Me.ButtonClose.Text = "Close"
        '
        'ButtonRead
        '
        Me.ButtonRead.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonRead.Location = New System.Drawing.Point(249, 154)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(104, 23)
        Me.ButtonRead.TabIndex = 9
        Me.ButtonRead.Text = "Read from Probe"
        Me.ButtonRead.UseVisualStyleBackColor = True
        '
        'ButtonWrite
        '
        Me.ButtonWrite.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonWrite.Location = New System.Drawing.Point(249, 125)
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonWrite.Size = New System.Drawing.Size(104, 23)
        Me.ButtonWrite.TabIndex = 8
        Me.ButtonWrite.Text = "Write to Probe"
        Me.ButtonWrite.UseVisualStyleBackColor = True
        '
        'TextList
        '
        Me.TextList.AcceptsReturn = True
        Me.TextList.Location = New System.Drawing.Point(12, 12)
        Me.TextList.Multiline = True
        Me.TextList.Name = "TextList"
        Me.TextList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextList.Size = New System.Drawing.Size(213, 280)
        Me.TextList.TabIndex = 7
        Me.TextList.WordWrap = False
        '
        'TextR
        '
        Me.TextR.Location = New System.Drawing.Point(277, 14)
        Me.TextR.Name = "TextR"
        Me.TextR.Size = New System.Drawing.Size(79, 20)
        Me.TextR.TabIndex = 12
        '
        'TextT
        '
        Me.TextT.Location = New System.Drawing.Point(277, 40)
        Me.TextT.Name = "TextT"
        Me.TextT.Size = New System.Drawing.Size(79, 20)
        Me.TextT.TabIndex = 14
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Location = New System.Drawing.Point(242, 43)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(29, 13)
        Me.LabelT.TabIndex = 15
        Me.LabelT.Text = "Tref:"
        '
        'LabelR
        '
        Me.LabelR.AutoSize = True
        Me.LabelR.Location = New System.Drawing.Point(242, 17)
        Me.LabelR.Name = "LabelR"
        Me.LabelR.Size = New System.Drawing.Size(30, 13)
        Me.LabelR.TabIndex = 16
        Me.LabelR.Text = "Rref:"
        '
        'ButtonGenerate
        '
        Me.ButtonGenerate.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonGenerate.Location = New System.Drawing.Point(249, 66)
        Me.ButtonGenerate.Name = "ButtonGenerate"
        Me.ButtonGenerate.Size = New System.Drawing.Size(104, 23)
        Me.ButtonGenerate.TabIndex = 17
        Me.ButtonGenerate.Text = "Generate List"
        Me.ButtonGenerate.UseVisualStyleBackColor = True
        '
        'DlgTemperature
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 304)
        Me.Controls.Add(Me.ButtonGenerate)
        Me.Controls.Add(Me.LabelR)
        Me.Controls.Add(Me.LabelT)
        Me.Controls.Add(Me.TextT)
        Me.Controls.Add(Me.TextR)
        Me.Controls.Add(Me.ButtonLoad)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonRead)
        Me.Controls.Add(Me.ButtonWrite)
        Me.Controls.Add(Me.TextList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgTemperature"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Temperature Correction"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ButtonLoad As System.Windows.Forms.Button
    Private WithEvents ButtonSave As System.Windows.Forms.Button
    Private WithEvents ButtonClose As System.Windows.Forms.Button
    Private WithEvents ButtonRead As System.Windows.Forms.Button
    Private WithEvents ButtonWrite As System.Windows.Forms.Button
    Private WithEvents TextR As System.Windows.Forms.TextBox
    Private WithEvents TextList As System.Windows.Forms.TextBox
    Private WithEvents TextT As System.Windows.Forms.TextBox
    Private WithEvents LabelT As System.Windows.Forms.Label
    Private WithEvents LabelR As System.Windows.Forms.Label
    Private WithEvents ButtonGenerate As System.Windows.Forms.Button
End Class

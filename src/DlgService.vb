''' <summary>
''' Dialog for entering probe service data. On load it fills every caption from localized resources,
''' adding a colon to each field label. OK and Cancel report their choice through DialogResult.
''' KeyPress filters limit which characters can be typed into the serial box and the four numeric
''' combo boxes.
''' </summary>
Public Class DlgService

    Private Sub DlgService_Load(sender As Object, e As EventArgs) Handles Me.Load
        ButtonOk.Text = My.Resources.FormStrings.ButtonOK
        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel

        LabelSerial.Text = My.Resources.FormStrings.ProbeSerialNo & ":"
        LabelName.Text = My.Resources.FormStrings.MnuServiceName & ":"
        LabelSensitivity.Text = My.Resources.FormStrings.ProbeSensitivity & ":"
        LabelResolution.Text = My.Resources.FormStrings.ProbeResolution & ":"
        LabelCalibrated.Text = My.Resources.FormStrings.ProbeCalibrated & ":"
        LabelMaximum.Text = My.Resources.FormStrings.ProbeMax & ":"

        CheckNtc.Text = My.Resources.FormStrings.MnuServiceNtc
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        ' On a form shown with ShowDialog, setting DialogResult closes it and hands this value
        ' back to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub TextSerial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextSerial.KeyPress
        ' Marking the key Handled drops it, so only digits and Backspace are typed.
        If Not (e.KeyChar Like "[0-9]" Or e.KeyChar = vbBack) Then e.Handled = True
    End Sub

    Private Sub Combo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboCalibrated.KeyPress, ComboMaximum.KeyPress, ComboResolution.KeyPress, ComboSensitivity.KeyPress
        ' Digits, comma, period, minus and e/E let values such as "-2,5" or "1.5e-3" be typed.
        ' Each keystroke is checked alone, never the whole value.
        If Not (e.KeyChar Like "[0-9]" Or e.KeyChar = "," Or e.KeyChar = "-" Or e.KeyChar = "." Or e.KeyChar = "e" Or e.KeyChar = "E" Or e.KeyChar = vbBack) Then e.Handled = True
    End Sub
End Class

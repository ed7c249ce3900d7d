''' <summary>
''' Localizes its captions on load, closes with OK or Cancel by setting DialogResult, and limits
''' typing in the numeric field to digits and backspace, so neither a minus sign nor a decimal
''' separator can be typed; it also passes itself to GetHelp with the "Settings.htm" page.
''' </summary>
Public Class DlgFilter

    Private Sub DlgFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetHelp(Me, 5, "Settings.htm")
        Text = My.Resources.FormStrings.MnuSettingsFilter
        ButtonOK.Text = My.Resources.FormStrings.ButtonOK
        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel
        CheckFilter.Text = My.Resources.FormStrings.FilterEnabled
        LabelFilter.Text = My.Resources.FormStrings.FilterPoints & ":"
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub NumericUpDownFilter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NumericUpDownFilter.KeyPress
        If Not (e.KeyChar Like "[0-9]" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub
End Class

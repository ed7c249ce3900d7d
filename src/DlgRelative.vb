''' <summary>
''' Localizes its captions, takes a reference value either typed by the user or copied from the
''' reading shown in FrmMain.LabelDisplay, and closes with OK only after CheckError accepts the text
''' for the unit shown in LabelUnit.
''' </summary>
Public Class DlgRelative

    Private Sub DlgRelative_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = My.Resources.FormStrings.MnuSettingsRelative
        ButtonOk.Text = My.Resources.FormStrings.ButtonOK
        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel
        CheckRelative.Text = My.Resources.FormStrings.RelativeEnabled
        Label1.Text = My.Resources.FormStrings.RelativeValue & ":"
        Button1.Text = My.Resources.FormStrings.RelativeCurrent
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        ' CheckError returns True on bad input, leaving its error icon visible and the dialog
        ' open.
        If CheckError(TextRelative, LabelUnit.Text) Then Exit Sub ' check
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Commas become periods because Val only reads a period as the decimal point; Val also
        ' ignores blanks and stops at the first character it can't parse, so "1,234 T" gives
        ' 1.234.
        TextRelative.Text = CSng(Val(FrmMain.LabelDisplay.Text.Replace(",", "."))).ToString
    End Sub

    Private Sub TextRelative_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextRelative.KeyPress
        ' A "-" at the end of the brackets is a literal minus. Characters in any order pass, so
        ' text like "1-2" gets through here and is rejected later by IsNumeric.
        If Not (e.KeyChar Like "[0-9.,-]" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextRelative_Validated(sender As Object, e As EventArgs) Handles TextRelative.Validated
        ' Validated fires only after validation succeeds, so any earlier message is cleared once
        ' focus leaves.
        ErrorProvider1.SetError(TextRelative, "")
    End Sub

    ''' <summary>
    ''' Returns True when the text is not numeric or lies outside the range for the given unit. A
    ''' unit matching no case gets only the numeric check.
    ''' </summary>
    Private Function CheckError(ctrl As Control, unit As String) As Boolean
        If Not IsNumeric(ctrl.Text) Then
            ErrorProvider1.SetError(ctrl, "Invalid input!")
            Return True
        Else
            Dim value As Single = ToSingle(ctrl.Text)

            Select Case unit
                Case "T"
                    ' Both bounds are inclusive: -1.999 passes, while 2 with "T" sets the message
                    ' and returns True.
                    If value > 1.999 Or value < -1.999 Then
                        ErrorProvider1.SetError(ctrl, "-1.999 T ≤ x ≤ 1.999 T")
                        Return True
                    End If ' T
                Case "G"
                    If value > 19999 Or value < -19999 Then
                        ErrorProvider1.SetError(ctrl, "-19999 G ≤ x ≤ 19999 G")
                        Return True
                    End If ' G
                Case "kA/m"
                    If value > 1591 Or value < -1591 Then
                        ErrorProvider1.SetError(ctrl, "-1591 kA/m ≤ x ≤ 1591 kA/m")
                        Return True
                    End If ' kA/m
                Case "A/cm"
                    If value > 15915 Or value < -15915 Then
                        ErrorProvider1.SetError(ctrl, "-15915 A/cm ≤ x ≤ 15915 A/cm")
                        Return True
                    End If ' A/cm
                Case "Oe"
                    If value > 19999 Or value < -19999 Then
                        ErrorProvider1.SetError(ctrl, "-19999 Oe ≤ x ≤ 19999 Oe")
                        Return True
                    End If ' Oe
            End Select
            Return False
        End If
    End Function

End Class

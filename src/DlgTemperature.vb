''' <summary>
''' Moves a temperature table between the text box and the probe in myProbe, which must be set
''' before any button that uses it is clicked. The box shows rows as tab-separated values with comma
''' decimals, while the probe gets and returns semicolon-separated values with point decimals.
''' Reading stops at the first row starting with NaN. The table can also be saved to or loaded from
''' a text file, or generated from the reference values typed into the two digit-filtered boxes.
''' </summary>
Public Class DlgTemperature
    Friend myProbe As UsbDevice

    Private Sub ButtonClose_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub ButtonWrite_Click(sender As Object, e As EventArgs) Handles ButtonWrite.Click

        Me.Cursor = Cursors.WaitCursor

        TextList.Text = TextList.Text.Trim
        If TextList.Text <> "" Then
            Dim lines() As String = TextList.Text.Split(ControlChars.CrLf)
            ' A 0;0;0 row is sent before the table rows, but only when the trimmed text is not
            ' empty.
            myProbe.SetTemperatureValue("0;0;0")
            For i As Integer = 0 To lines.Length - 1
                ' Converts box format to probe format, e.g. "10000,0<tab>25<tab>1" becomes
                ' "10000.0;25;1".
                myProbe.SetTemperatureValue(lines(i).Trim().Replace(vbTab, ";").Replace(",", "."))
            Next
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonRead_Click(sender As Object, e As EventArgs) Handles ButtonRead.Click

        TextList.Clear()
        Application.DoEvents()
        Dim ln As String

        Me.Cursor = Cursors.WaitCursor

        ' Asks for at most 254 indexes, 0 to 253.
        For i As Byte = 0 To 253
            ln = myProbe.GetTemperatureValue(i)
            If ln.StartsWith("NaN") Then
                Exit For
            End If
            ' Reverses the conversion done when writing.
            TextList.Text &= ln.Replace(";", vbTab).Replace(".", ",") & vbCrLf
        Next

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Using dlgSave As SaveFileDialog = New SaveFileDialog()
            dlgSave.CheckPathExists = True
            dlgSave.AddExtension = True
            dlgSave.DefaultExt = "txt"
            dlgSave.Filter = "Text Files (*.txt)|*.txt"
            dlgSave.FileName = Me.myProbe.GetSerialNumber().ToString() & "temp.txt"
            If dlgSave.ShowDialog() <> DialogResult.OK Then
                Return
            End If
            ' Overwrites any existing file rather than appending.
            My.Computer.FileSystem.WriteAllText(dlgSave.FileName, Me.TextList.Text, False, System.Text.Encoding.ASCII)
        End Using
    End Sub

    Private Sub ButtonLoad_Click(sender As Object, e As EventArgs) Handles ButtonLoad.Click
        Using dlgOpen As OpenFileDialog = New OpenFileDialog()
            dlgOpen.Filter = "Text Files (*.txt)|*.txt"
            dlgOpen.FileName = My.Settings.FileTemp
            If dlgOpen.ShowDialog() <> DialogResult.OK Then
                Return
            End If
            Me.TextList.Text = My.Computer.FileSystem.ReadAllText(dlgOpen.FileName)
            ' The path is remembered only after the file was read.
            My.Settings.FileTemp = dlgOpen.FileName
        End Using
    End Sub

    Private Sub ButtonGenerate_Click(sender As Object, e As EventArgs) Handles ButtonGenerate.Click

        ' With either box empty, the list becomes the single probe-format row 0;0;0.
        If TextT.Text = "" Or TextR.Text = "" Then
            TextList.Text = "0;0;0"
            Exit Sub
        End If

        Dim k, Tref, Rref, Tj As Single
        Dim temps() As Single = New Single() {75, 60, 50, 40, 30, 23, 15, 0}

        Tref = ToSingle(TextT.Text)
        Rref = ToSingle(TextR.Text)

        TextList.Clear()
        For i As Integer = 0 To temps.Length - 1
            ' Exponential scaling with constant 3300. When a table temperature equals Tref, the
            ' exponent is 0 and k equals Rref, e.g. 25 and 10000 give 10000.0.
            k = Rref * Math.Exp(3300 * (1 / (temps(i) + 273.15F) - 1 / (Tref + 273.15F)))
            ' Linear factor, e.g. Tref 25 at 0 degrees gives 1 + 25 * -0.00045 = 0.98875.
            Tj = 1 + (Tref - temps(i)) * (-0.00045F)
            TextList.Text &= k.ToString("0.0") & vbTab & temps(i).ToString & vbTab & Tj.ToString & vbCrLf
        Next


    End Sub

    Private Sub Text_KeyPress(Sender As Object, e As KeyPressEventArgs) Handles TextR.KeyPress, TextT.KeyPress
        ' accept only digits, point, comma and backspace
        If Not (e.KeyChar Like "[0-9.,]" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub
End Class

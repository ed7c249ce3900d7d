' Drives a linearization workflow for the probe in myProbe. It reads and writes the probe's
' linearity table as text, collects paired field-meter and probe readings, and fits a degree-9
' polynomial to build a new table. ButtonAuto calls Initialize to open the COM1 controller port,
' then ExecuteCycle steps aoValue while Timer1 keeps resending it through DoWrite. At each step
' GetReading appends a pair to fhReading and huReading and lists them in TextMeas. ButtonGenerate
' parses TextMeas back into those arrays, PolynomFit and GaussElimination solve for the
' coefficients, and the table lands in TextProbe for ButtonWrite. FormClosing closes both ports.
Imports System.Threading
Imports System.Math

Public Class DlgLinearization
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every probe button dereferences this without a null check, so the caller must set it before
    ''' the dialog is used.
    ''' </summary>
    Friend myProbe As UsbDevice
    ''' <summary>
    ''' Created here and opened lazily on COM2 by GetReading. ButtonMeasure closes it after one
    ''' reading, while the auto cycle leaves it open until the form closes.
    ''' </summary>
    Private myFh As IO.Ports.SerialPort = New System.IO.Ports.SerialPort
    ''' <summary>
    ''' Created and opened on COM1 by Initialize. SvpEnabled, Polarity, DoWrite and Lock write to it
    ''' unchecked, so Initialize must have run first.
    ''' </summary>
    Private PermaL As System.IO.Ports.SerialPort
    ''' <summary>
    ''' Timer1_Tick sends this value, so ExecuteCycle only assigns it and the next tick transmits
    ''' the change.
    ''' </summary>
    Private aoValue As Integer
    ''' <summary>
    ''' Set by ButtonStop and polled by WaitCycle, which can only see the click because it pumps
    ''' messages.
    ''' </summary>
    Private StopMeas As Boolean
    ''' <summary>
    ''' Parallel arrays: index i holds a field-meter value here and the matching probe value in
    ''' huReading. GetReading grows them and ButtonGenerate rebuilds them from text.
    ''' </summary>
    Private fhReading() As Double
    Private huReading() As Double

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Setting DialogResult closes the modal dialog, which raises FormClosing and closes the
        ' ports.
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWrite.Click
        Dim i As Integer
        Cursor = Cursors.WaitCursor

        ' Lines are split on CR only; the LF left at the start of each piece is removed by the
        ' per-line Trim below.
        TextProbe.Text = TextProbe.Text.Trim
        ' Empty text sends nothing, not even the leading "0;0" entry.
        If TextProbe.Text <> "" Then
            Dim stringArray() As String = TextProbe.Text.Split(CChar(vbCr))

            myProbe.SetLinearityValue("0;0")
            For i = 0 To stringArray.Length - 1
                ' Reverses ButtonRead's display format, so "0,2<tab>1,000123" is sent as
                ' "0.2;1.000123", after "0;0" and in text order.
                myProbe.SetLinearityValue(stringArray(i).Trim.Replace(vbTab, ";").Replace(",", "."))
            Next i
        End If
        Cursor = Cursors.Default
    End Sub


    Private Sub ButtonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
        Dim i As Byte
        Dim txt As String
        TextProbe.Clear()
        Cursor = Cursors.WaitCursor
        ' Lets the cleared box repaint before the blocking reads start.
        Application.DoEvents()
        ' Reads entries 0 to 253 at most and stops at the first "NaN;NaN" reply; i is a Byte,
        ' which holds 253.
        For i = 0 To 253
            txt = myProbe.GetLinearityValue(i)
            If txt = "NaN;NaN" Then Exit For ' all done
            TextProbe.Text += txt.Replace(";", vbTab).Replace(".", ",") + vbCrLf
        Next i
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' One handler serves both save buttons, choosing the text box by whether the button name
    ''' contains "Probe" or "Meas". The suggested file name is the probe serial number plus a
    ''' suffix. ASCII encoding writes any non-ASCII character as "?".
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProbeSave.Click, ButtonMeasSave.Click
        Dim button As Button = CType(sender, Button)
        Using mySaveFileD As New SaveFileDialog()
            mySaveFileD.CheckPathExists = True
            mySaveFileD.AddExtension = True
            mySaveFileD.DefaultExt = "txt"
            mySaveFileD.Filter = "Text Files (*.txt)|*.txt"
            If button.Name.Contains("Probe") Then
                mySaveFileD.FileName = myProbe.GetSerialNumber.ToString & "lin.txt"
                If mySaveFileD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    My.Computer.FileSystem.WriteAllText(mySaveFileD.FileName, TextProbe.Text, False, System.Text.Encoding.ASCII)
                End If
            End If
            If button.Name.Contains("Meas") Then
                mySaveFileD.FileName = myProbe.GetSerialNumber.ToString & "meas.txt"
                If mySaveFileD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    My.Computer.FileSystem.WriteAllText(mySaveFileD.FileName, TextMeas.Text, False, System.Text.Encoding.ASCII)
                End If
            End If
        End Using
    End Sub

    Private Sub ButtonLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProbeLoad.Click, ButtonMeasLoad.Click
        Dim button As Button = CType(sender, Button)
        Using myReadFileD As New OpenFileDialog
            myReadFileD.Filter = "Text Files (*.txt)|*.txt"
            If button.Name.Contains("Probe") Then
                myReadFileD.FileName = My.Settings.FileLin
                If myReadFileD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    TextProbe.Text = My.Computer.FileSystem.ReadAllText(myReadFileD.FileName)
                End If
                ' Runs even when the dialog is cancelled, storing whatever name the dialog then
                ' holds, which is the preset path.
                My.Settings.FileLin = myReadFileD.FileName
            End If
            If button.Name.Contains("Meas") Then
                ' The measurement case starts with no preset file name.
                If myReadFileD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    TextMeas.Text = My.Computer.FileSystem.ReadAllText(myReadFileD.FileName)
                End If
            End If
        End Using
    End Sub

    Private Sub ButtonMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMeasure.Click
        GetReading()
        ' Closing after one reading makes the next GetReading reopen COM2 and resend its setup.
        myFh.Close()
    End Sub

    Private Sub ButtonAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAuto.Click
        StopMeas = False
        TextMeas.Clear()
        ' Clearing both arrays makes GetReading start fresh ones from a count of 0.
        fhReading = Nothing
        huReading = Nothing
        Initialize()
        ' Stop stays usable during ExecuteCycle only because WaitCycle calls DoEvents.
        ButtonStop.Enabled = True
        ExecuteCycle()
        ButtonStop.Enabled = False
    End Sub

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        StopMeas = True
    End Sub

    Private Sub DlgLinearization_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not myFh Is Nothing AndAlso myFh.IsOpen Then myFh.Close()
        If Not PermaL Is Nothing AndAlso PermaL.IsOpen Then PermaL.Close()
    End Sub

    '======================================================================
    ' Measured data is fitted by polynom func(x) with degree 9
    ' and a linearization table is generated from it.

    Private Sub ButtonGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenerate.Click
        ' With no measurements the table becomes the single "0;0" line and no fit is attempted.
        If TextMeas.Text = "" Then
            TextProbe.Text = "0;0"
            Exit Sub
        End If

        Dim stringArray() As String = TextMeas.Text.Split(CChar(vbCr))
        ' Text ending in CRLF splits into a last piece that is only the LF, with no tab. For
        ' example "a<tab>b CRLF c<tab>d CRLF" gives three pieces, and the third is dropped here.
        If Not stringArray(stringArray.Length - 1).Contains(vbTab) Then
            ReDim Preserve stringArray(stringArray.Length - 2)
        End If

        ReDim fhReading(stringArray.Length - 1)
        ReDim huReading(stringArray.Length - 1)

        For i As Integer = 0 To stringArray.Length - 1
            ' Column 0 is the field value and column 1 the probe value; CDbl and GetReading's
            ' ToString both use the current culture.
            Dim arrValues() As String = stringArray(i).Split(CChar(vbTab))
            fhReading(i) = CDbl(arrValues(0))
            huReading(i) = CDbl(arrValues(1))
        Next i

        ' q gets degree+1 = 10 coefficients, and PolynomFit derives the degree from q's length.
        Dim degree As Integer = 9
        Dim q(degree) As Double
        Try
            Call PolynomFit(fhReading, huReading, q)
        Catch ex As ArithmeticException
            MsgBox(ex.Message & " (PolynomFit)")
            Exit Sub
        End Try

        TextProbe.Clear()
        Dim fResult As Double
        Dim fh As Double
        ' Steps from -3 to 3 by 0.2 for 31 points; the 3.01 limit keeps the last point despite
        ' accumulated floating error, and the next line snaps the near-zero value to exactly 0.
        For fh = -3 To 3.01 Step 0.2
            If Abs(fh) < 1.0E-10 Then fh = 0.0 ' eliminate round off errors
            fResult = 0
            For j As Integer = 0 To q.Length - 1
                ' q(j) multiplies fh^j, matching PolynomFit's coefficient order with q(0) as the
                ' constant.
                fResult = fResult + q(j) * fh ^ j
            Next j
            If fh = 0.0 Then
                TextProbe.Text += CSng(fh).ToString + vbTab + (1.0F).ToString("0.000000") + vbCrLf
            Else
                ' Each line is the field and field/fit. For fh = 0.4 and a fit of 0.38, the line
                ' holds 0.4 and 1.052632. At 0 the ratio is undefined, so 1 is written instead.
                TextProbe.Text += CSng(fh).ToString + vbTab + CSng(fh / fResult).ToString("0.000000") + vbCrLf
            End If
        Next fh
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' periodically send the current output value to the controller
        DoWrite(aoValue, 0)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Thread.Sleep blocks the form, and only WaitCycle keeps it responsive.
    ''' Every early Exit Sub follows a WaitCycle that has already called StopCycle.
    ''' </summary>
    Private Sub ExecuteCycle()
        Dim seconds As Integer
        ' Sixteen ascending drive steps. The dwell is 20 s up to 100, 5 s from 101 to 500 and 2 s
        ' above 500, so 150 waits 5 s and 800 waits 2 s.
        Dim cycleArray() As Integer = {45, 70, 100, 150, 200, 250, 300, 350, 400, 450, 500, 600, 800, 1200, 1700, 2400}

        aoValue = 0
        Timer1.Enabled = False
        ' Timer and heating are switched off before polarity is set, so no value is sent during
        ' the change.
        SvpEnabled(False)

        ' open heating circuit relays, zero voltage
        Thread.Sleep(500)
        Polarity(True)
        SvpEnabled(True)
        Thread.Sleep(100)

        ' start heating circuit
        aoValue = 1000
        ' Drives 1000 for 3 s, then 0 for 30 s, before the stepped readings begin.
        Timer1.Enabled = True

        ' heat part for 3 sec.
        If WaitCycle(3) Then Exit Sub
        ' stop heating current
        aoValue = 0

        ' wait for cooling off
        If WaitCycle(30) Then Exit Sub

        For i As Integer = 0 To cycleArray.Length - 1
            aoValue = cycleArray(i)
            seconds = 20
            If aoValue > 100 Then seconds = 5
            If aoValue > 500 Then seconds = 2
            If WaitCycle(seconds) Then Exit Sub
            ' Each reading is taken after the dwell at its step, giving one pair per step and 16
            ' per polarity.
            GetReading()
        Next i

        ' Heating and the timer must be off before the polarity change below.
        StopCycle()
        ' switch polarity
        If WaitCycle(3) Then Exit Sub

        ' The second half mirrors the first with the other polarity, and its readings append to
        ' the same arrays, so one table covers both signs.
        Polarity(False)
        SvpEnabled(True)
        Thread.Sleep(100)

        ' start heating with negative current
        aoValue = 1000
        Timer1.Enabled = True
        ' wait for 3 seconds heating
        If WaitCycle(3) Then Exit Sub
        ' stop heating
        aoValue = 0
        If WaitCycle(30) Then Exit Sub

        ' negative current section
        For i As Integer = 0 To cycleArray.Length - 1
            aoValue = cycleArray(i)
            seconds = 20
            If aoValue > 100 Then seconds = 5
            If aoValue > 500 Then seconds = 2
            If WaitCycle(seconds) Then Exit Sub
            GetReading()
        Next i

        StopCycle()
    End Sub

    Public Sub StopCycle()
        ' No DoWrite is called here; the value is only zeroed for later ticks, and the timer is
        ' stopped.
        aoValue = 0
        Timer1.Enabled = False
        SvpEnabled(False)
    End Sub


    Public Function WaitCycle(ByVal seconds As Integer) As Boolean
        ' Runs seconds*10+1 passes of 100 ms, so WaitCycle(3) takes about 3.1 s. DoEvents lets
        ' Timer1 ticks and the Stop click run between sleeps. It returns True only after StopCycle
        ' when StopMeas is seen.
        For i As Integer = 0 To seconds * 10
            Thread.Sleep(100)
            Application.DoEvents()
            If StopMeas Then
                StopCycle()
                Return True
            End If
        Next i
        Return False
    End Function

    Private Sub GetReading()
        Dim flux As Double
        Dim hallVoltage As Double
        Dim reading As String
        Dim scaleFactor As Double
        Dim i As Integer

        Try
            ' Opens COM2 at 9600 baud, 7 data bits, odd parity and 1 stop bit on first use, then
            ' sends "AUTO 1" once per opening.
            If Not myFh.IsOpen Then
                myFh.PortName = "COM2"
                myFh.RtsEnable = False
                myFh.DtrEnable = False
                myFh.ReadTimeout = 1000
                myFh.BaudRate = 9600
                myFh.DataBits = 7
                myFh.Parity = IO.Ports.Parity.Odd
                myFh.StopBits = IO.Ports.StopBits.One
                myFh.Open()
                myFh.WriteLine("AUTO 1")
                Thread.Sleep(100)
            End If

            myFh.WriteLine("FIELDM?")
            ' The unit reply selects the scale: "u" gives 1e-6, "m" 1e-3, "k" 1e3, and anything
            ' else 1. A reply missing within 1000 ms throws and is reported below.
            reading = myFh.ReadLine.Trim
            Select Case reading
                Case "u" : scaleFactor = 0.000001
                Case "m" : scaleFactor = 0.001
                Case "k" : scaleFactor = 1000.0
                Case Else : scaleFactor = 1.0
            End Select

            ' Averages 20 samples from each instrument. Val reads the leading number with "." as
            ' the decimal point and gives 0 for non-numeric text. For example, unit "m" and
            ' samples summing to 10 store 10/20*0.001 = 0.0005.
            For i = 0 To 19
                myFh.WriteLine("FIELD?")
                flux += Val(myFh.ReadLine)
                hallVoltage += myProbe.FluxDensity()
            Next i

            ' Grows both arrays by one slot, starting from 0 when they are Nothing, so they always
            ' have equal length. It comes after the samples, so a failed read adds no pair.
            Dim count As Integer = If(fhReading Is Nothing, 0, fhReading.Length)
            ReDim Preserve fhReading(count)
            ReDim Preserve huReading(count)
            fhReading(fhReading.Length - 1) = flux / 20.0 * scaleFactor
            ' CSng keeps only single precision for the probe average.
            huReading(huReading.Length - 1) = CSng(hallVoltage / 20.0)

            Array.Sort(fhReading)
            Array.Sort(huReading)

            ' The whole list is rewritten after each reading in the tab-separated, CRLF form that
            ' ButtonGenerate parses.
            TextMeas.Clear()
            For i = 0 To fhReading.Length - 1
                TextMeas.Text += fhReading(i).ToString("0.########") + vbTab + huReading(i).ToString("0.########") + vbCrLf
            Next i

        Catch ex As Exception
            ' Errors are only shown, so the auto cycle continues with its next step.
            MsgBox(ex.Message & " (GetReading)")
        End Try
    End Sub

    ' x - Field Measurements, y - Probe Voltage, q - calculated function
    ' q(0) + q(1) * x^1 + q(2) * x^2 + q(3) * x^3 ...
    Private Sub PolynomFit(ByVal x() As Double, ByVal y() As Double, ByRef q() As Double)
        ' Least squares by normal equations: s(k) is the sum of x^k for k up to 2*degre, and t(k)
        ' is the sum of y*x^k.
        Dim degre As Integer = q.Length - 1
        ' n is the number of measured points used, degre+1 the number of
        ' coefficients

        Dim s(2 * degre) As Double ' Sigma x^k (k<=2n)
        Dim t(degre) As Double     ' Sigma y*x^k (k<=n)
        ' The point count comes from x, so y must be at least as long.
        Dim n As Integer = x.Length
        Dim a(,) As Double
        ' matrix for gauss elimination
        Dim i As Integer
        Dim j As Integer

        ' calculation of s and t as well as s(0) = n
        ' ------------------------------------------

        For i = 0 To 2 * degre
            s(i) = 0
            For j = 1 To n
                s(i) = s(i) + (x(j - 1)) ^ i
            Next j
        Next i

        For i = 0 To degre
            t(i) = 0#
            For j = 1 To n
                t(i) = t(i) + y(j - 1) * (x(j - 1)) ^ i
            Next j
        Next i


        ' build linear equation system for gauss elimination
        ' --------------------------------------------------

        ReDim a(degre + 1, degre + 2)
        ' Indices are 1-based, with row and column 0 unused and column degre+2 holding the right
        ' side. Order is reversed, so unknown j is the coefficient of x^(degre-j+1). For degre 9,
        ' a(1,1) = s(18) and a(10,10) = s(0) = n.
        For i = 1 To degre + 1
            For j = 1 To degre + 1
                a(i, j) = s(2 * degre - (i - 1) - (j - 1))
            Next j
        Next i
        For i = 1 To degre + 1
            a(i, degre + 2) = t(degre - (i - 1))
        Next i

        ' calculating of polynom coefficients
        GaussElimination(degre + 1, a, q)
    End Sub

    'Gaussian elimination with pivoting strategy *  
    'N-dimensional linear equation system: Ax = b  *  
    '  Input: Integer - n = number of equations     *  
    '         Matrix  - a = n x (n+1) - matrix.     *  
    'Output: Vector - q                             *  
    'Date:     08/03/2005                           *     

    Private Sub GaussElimination(ByVal n As Integer, ByVal a(,) As Double, ByRef q() As Double)
        ' Scaled partial pivoting: rows are permuted through index instead of moved. Each row's
        ' largest magnitude v scales the pivot choice, multipliers are stored over eliminated
        ' entries, and solutions overwrite column l. A row maximum, a scaled pivot or the last
        ' pivot at or below Epsilon marks the matrix singular.
        Const Epsilon As Double = 1.0E-20
        Dim v(n) As Double
        Dim index(n) As Integer
        Dim s As Double, y As Double, t As Double
        Dim l As Integer, p As Integer, i As Integer, m As Integer
        Dim r As Integer, h As Integer, j As Integer, k As Integer, c As Integer
        Dim row As Integer, tmp As Integer, pr As Integer, pn As Integer, ri As Integer
        Dim iFlag As Boolean
        ' Because iFlag starts True, the block always runs, and any singular test clears the flag.
        iFlag = True

        If iFlag Then       ' matrix triangulation
            ' step 1
            ' scaling of rows
            l = n + 1
            For i = 1 To n
                v(i) = Abs(a(i, 1))
                index(i) = i
                For k = 1 To n
                    If Abs(a(i, k)) > v(i) Then v(i) = Abs(a(i, k))
                Next k
                If v(i) <= Epsilon Then iFlag = False
            Next i

            ' step 2
            ' pivoting 
            m = n - 1
            p = 0
            i = 1
            Do While iFlag And i <= m
                ' find i-th pivot element
                r = index(i)
                s = Abs(a(r, i)) / v(r)
                r = i
                h = i + 1
                For j = h To n
                    row = index(j)
                    ' The pivot is the remaining row with the largest value relative to its own
                    ' row maximum.
                    If Abs(a(row, i)) / v(row) > s Then
                        s = Abs(a(row, i)) / v(row)
                        r = j
                    End If
                Next j
                If s <= Epsilon Then
                    iFlag = False
                Else
                    ' have to swap
                    If Not index(i) = index(r) Then
                        p = p + 1
                        tmp = index(i)
                        index(i) = index(r)
                        index(r) = tmp
                    End If

                    ' step 3
                    ' now we calculate factoring of a
                    pr = index(i)
                    For k = h To n
                        row = index(k)
                        y = a(row, i) / a(pr, i)
                        For c = h To l
                            ' Subtracting from column h through l also updates the right side.
                            a(row, c) = a(row, c) - y * a(pr, c)
                        Next c
                        a(row, i) = y
                    Next k
                End If
                i = i + 1
            Loop

            ' matrix triangulation finished: A -> LU

            ' solvation of triangle matrix
            If iFlag Then
                ' step 1
                ' can we solve equation system with this matrix
                pn = index(n)
                ' The last pivot is checked here because the elimination loop stops at n-1.
                If Abs(a(pn, n)) <= Epsilon Then
                    iFlag = False
                Else
                    ' step 2
                    ' solve Ux = y from bottom up
                    a(pn, l) = a(pn, l) / a(pn, n)
                    ' Back substitution goes from the bottom row up in permuted order, reading
                    ' solved values from column l of later rows.
                    For c = 1 To m
                        i = m - c + 1
                        h = i + 1
                        ri = index(i)
                        t = a(ri, n + 1)
                        For j = h To n
                            row = index(j)
                            t = t - a(ri, j) * a(row, l)
                        Next j
                        a(ri, l) = t / a(ri, i)
                    Next c
                End If
            End If
        End If

        ' A matrix found singular above gives no coefficients.
        If Not iFlag Then Throw New ArithmeticException("Singular matrix")
        For i = 1 To n
            k = index(i)
            ' Reverses the order set by PolynomFit, so for n = 10 unknown 1 becomes q(9) and q(0)
            ' is the constant.
            q(n - i) = a(k, l)
        Next i
    End Sub

    ' ----------------------------------------------------------------
    '
    ' Linearization - Aus-Ein-Schaltregelung
    ' Aus/Ein enabled

    Friend Function Initialize() As Boolean
        ' Creates the COM1 port once and opens it at 19200 baud, 8 data bits, no parity and 1 stop
        ' bit. The fixed command sequence is sent only when the port is opened here; an open port
        ' is left untouched.
        If (PermaL Is Nothing) Then
            PermaL = New System.IO.Ports.SerialPort
        End If
        If Not PermaL.IsOpen Then

            PermaL.PortName = "COM1"
            PermaL.ReadTimeout = 1000
            PermaL.BaudRate = 19200
            PermaL.DataBits = 8
            PermaL.Parity = IO.Ports.Parity.None
            PermaL.StopBits = IO.Ports.StopBits.One
            PermaL.ReadBufferSize = 4096
            PermaL.RtsEnable = False
            PermaL.DtrEnable = False

            PermaL.Open()
            PermaL.Write("M")
            PermaL.Write("O000")
            PermaL.Write("X")
            PermaL.Write("a05")
            Thread.Sleep(50)
        End If
    End Function

    Friend Sub Lock()
        ' Reset currents to zero
        DoWrite(0, 0)
        PermaL.Write("J") ' heating off
    End Sub

    Friend Sub SvpEnabled(ByVal value As Boolean) ' switch heating on/off
        If (value) Then
            ' Enabling sends two commands 10 ms apart, and disabling sends one.
            PermaL.Write("K")
            Thread.Sleep(10)
            PermaL.Write("L") ' heating on
        Else
            PermaL.Write("M") ' clear at once 
        End If
    End Sub

    Friend Sub Polarity(ByVal isPlus As Boolean)
        If (isPlus) Then
            ' Each direction is a single one-character command.
            PermaL.Write("U")
        Else
            PermaL.Write("V")
        End If
    End Sub

    Friend Sub DoWrite(ByVal aoValue As Integer, ByVal heating As Byte)
        Dim buf(0) As Byte

        ' Clamps to 0 to 4095, the range of 12 bits, on the local copy that shadows the field.
        If (aoValue > 4095) Then aoValue = 4095
        If (aoValue < 0) Then aoValue = 0
        PermaL.Write("O")
        Thread.Sleep(2)
        If heating > 0 Then ' heating active
            ' Bits 8 to 11 (mask &HF00) divided by 256 give 0 to 15, and heating adds 128. For
            ' 1000 (&H3E8) the high byte is 3, or 131 with heating.
            buf(0) = CByte((aoValue And 3840) / 256 + 128)
        Else
            buf(0) = CByte((aoValue And 3840) / 256)
        End If
        PermaL.Write(buf, 0, 1)
        Thread.Sleep(2)

        ' The low eight bits go last, so 1000 sends 232, with 2 ms pauses between bytes.
        buf(0) = CByte(aoValue And &HFF)    ' digit value
        PermaL.Write(buf, 0, 1)
        Thread.Sleep(2)
    End Sub

End Class

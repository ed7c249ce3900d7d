' Stand-in for the USB Hall probe and its maker's library (namespace UsbLibrary), which this
' machine has neither of. It talks to no hardware: the field is read from the text file that the
' environment variable PROBE_FIELD names ("tesla" or "tesla;°C"), the number of attached probes is
' PROBE_COUNT (default 1, 0 = none), and whatever the program writes to a probe is kept in memory
' as the probe's own memory would keep it. Only the members the program calls are here.
Imports System.Globalization
Imports System.IO

Public Class UsbDevice
    Private Shared ReadOnly attached As New List(Of UsbDevice)

    Private serialNumber As Integer
    Private probeName As String = "HU-ST1-184605"
    Private sensitivity As Double = 6
    Private resolution As Double = 0.000001
    Private calibrated As Double = 2
    Private maximumReading As Double = 2
    Private ntc As Boolean = True
    Private filterEnabled As Boolean
    Private filterPoints As Byte
    Private speed As Byte = 15
    Private linearityCorrection As Boolean
    Private temperatureCorrection As Boolean
    Private ReadOnly linearityTable As New List(Of String)
    Private ReadOnly temperatureTable As New List(Of String)

    ''' <summary>
    ''' The probes attached now: the first PROBE_COUNT of all that were ever attached, so that a
    ''' probe found again keeps its serial number and memory.
    ''' </summary>
    Public Shared Function GetDevices() As UsbDevice()
        Dim text As String = Environment.GetEnvironmentVariable("PROBE_COUNT")
        Dim count As Integer = If(String.IsNullOrEmpty(text), 1, Integer.Parse(text, CultureInfo.InvariantCulture))
        Do While attached.Count < count
            attached.Add(New UsbDevice With {.serialNumber = 1001 + attached.Count})
        Loop
        Return attached.GetRange(0, count).ToArray()
    End Function

    ''' <summary>
    ''' The PROBE_FIELD file's fields: 0 the field in tesla, 1 the temperature in °C.
    ''' </summary>
    Private Shared Function ReadField(index As Integer) As Double
        Dim path As String = Environment.GetEnvironmentVariable("PROBE_FIELD")
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return If(index = 0, 0, Double.NaN)
        Dim parts() As String = File.ReadAllText(path).Split(";"c)
        If index >= parts.Length Then Return Double.NaN
        Return Double.Parse(parts(index).Trim(), CultureInfo.InvariantCulture)
    End Function

    Public Function FluxDensity() As Double
        Return ReadField(0)
    End Function

    Public Function Temperature() As Double
        Return ReadField(1)
    End Function

    Public Function GetRanges() As Single()
        Return New Single() {0.001F, 0.01F, 0.1F, 1.0F, 2.0F}
    End Function

    Public Sub SetFilter(enabled As Boolean, points As Byte)
        filterEnabled = enabled
        filterPoints = points
    End Sub

    Public Sub SetSpeed(code As Byte)
        speed = code
    End Sub

    Public Function GetLinearityCorrection() As Boolean
        Return linearityCorrection
    End Function

    Public Sub SetLinearityCorrection(enabled As Boolean)
        linearityCorrection = enabled
    End Sub

    Public Function GetTemperatureCorrection() As Boolean
        Return temperatureCorrection
    End Function

    Public Sub SetTemperatureCorrection(enabled As Boolean)
        temperatureCorrection = enabled
    End Sub

    Public Function GetSerialNumber() As Integer
        Return serialNumber
    End Function

    Public Sub SetSerialNumber(value As Integer)
        serialNumber = value
    End Sub

    Public Function GetName() As String
        Return probeName
    End Function

    Public Sub SetName(value As String)
        probeName = value
    End Sub

    Public Function GetSensitivity() As Double
        Return sensitivity
    End Function

    Public Sub SetSensitivity(value As Double)
        sensitivity = value
    End Sub

    Public Function GetResolution() As Double
        Return resolution
    End Function

    Public Sub SetResolution(value As Double)
        resolution = value
    End Sub

    Public Function GetCalibrated() As Double
        Return calibrated
    End Function

    Public Sub SetCalibrated(value As Double)
        calibrated = value
    End Sub

    Public Function GetMaximumReading() As Double
        Return maximumReading
    End Function

    Public Sub SetMaximumReading(value As Double)
        maximumReading = value
    End Sub

    Public Function GetNtc() As Boolean
        Return ntc
    End Function

    Public Sub SetNtc(value As Boolean)
        ntc = value
    End Sub

    ''' <summary>
    ''' A row "x;y": the all-zero row starts a new table, any other row is appended.
    ''' </summary>
    Public Sub SetLinearityValue(row As String)
        StoreRow(linearityTable, row)
    End Sub

    ''' <summary>
    ''' Row index of the table, or "NaN;NaN" past its last row.
    ''' </summary>
    Public Function GetLinearityValue(index As Byte) As String
        Return If(index < linearityTable.Count, linearityTable(index), "NaN;NaN")
    End Function

    ''' <summary>
    ''' A row "R;T;factor", kept as SetLinearityValue keeps its rows.
    ''' </summary>
    Public Sub SetTemperatureValue(row As String)
        StoreRow(temperatureTable, row)
    End Sub

    Public Function GetTemperatureValue(index As Byte) As String
        Return If(index < temperatureTable.Count, temperatureTable(index), "NaN;NaN;NaN")
    End Function

    Private Shared Sub StoreRow(table As List(Of String), row As String)
        Dim allZero As Boolean = True
        For Each value As String In row.Split(";"c)
            If Double.Parse(value, CultureInfo.InvariantCulture) <> 0 Then allZero = False
        Next
        If allZero Then table.Clear() Else table.Add(row)
    End Sub
End Class

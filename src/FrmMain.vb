Imports System.ComponentModel
Imports System.IO
Imports UsbLibrary
Imports FormText = Teslameter.My.Resources.AppText

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Private Fields"

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this probe's events. Assigning another UsbDevice
    ''' here detaches the handlers from the old object and attaches them to the new one. Assigning
    ''' Nothing leaves no events raised.
    ''' </summary>
    Friend WithEvents myProbe As UsbDevice
    Private myProbes() As UsbDevice
    Private maxReset As Boolean
    Private demo As Boolean
    ''' <summary>
    ''' StreamWriter buffers its output, so logged lines reach the file only after Flush, Close or
    ''' Dispose. A writer that is left open also keeps the file handle.
    ''' </summary>
    Private logStream As StreamWriter
    Private logCounter As Integer
    Private logReading As Double
    ''' <summary>
    ''' Single keeps about seven significant digits. Values taken from this array into Double
    ''' arithmetic carry only that precision.
    ''' </summary>
    Private ranges() As Single
    ''' <summary>
    ''' Also Single, with the same precision limit as ranges when mixed with Double readings.
    ''' </summary>
    Private offsets() As Single
    ''' <summary>
    ''' Equals 4π·10⁻⁷ H/m, the magnetic constant that links B in tesla to H in ampere per metre
    ''' through H = B / µ0. For example, 1 mT divided by µ0 gives about 795.8 A/m, and 1 T gives
    ''' about 795 775 A/m. A Const declared without a modifier is Private and shared by all
    ''' instances.
    ''' </summary>
    Const µ0 As Double = 1.2566370614359173E-06

#End Region

    ''' <summary>
    ''' Disposing this container disposes every component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class

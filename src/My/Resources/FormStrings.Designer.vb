Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    '''<summary>
    '''  The texts of the windows, in English (neutral), German (.de) and French (.fr). Keys
    '''  that are control names are looked up through ResourceManager.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module FormStrings

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Teslameter.FormStrings", GetType(FormStrings).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ButtonCancel() As String
            Get
                Return ResourceManager.GetString("ButtonCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ButtonOK() As String
            Get
                Return ResourceManager.GetString("ButtonOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Demo() As String
            Get
                Return ResourceManager.GetString("Demo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DemoDisplay() As String
            Get
                Return ResourceManager.GetString("DemoDisplay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FilterEnabled() As String
            Get
                Return ResourceManager.GetString("FilterEnabled", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FilterPoints() As String
            Get
                Return ResourceManager.GetString("FilterPoints", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InvalidInput() As String
            Get
                Return ResourceManager.GetString("InvalidInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LimitHigh() As String
            Get
                Return ResourceManager.GetString("LimitHigh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LimitLow() As String
            Get
                Return ResourceManager.GetString("LimitLow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LogMax() As String
            Get
                Return ResourceManager.GetString("LogMax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MnuServiceName() As String
            Get
                Return ResourceManager.GetString("MnuServiceName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MnuServiceNtc() As String
            Get
                Return ResourceManager.GetString("MnuServiceNtc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MnuSettingsFilter() As String
            Get
                Return ResourceManager.GetString("MnuSettingsFilter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MnuSettingsRelative() As String
            Get
                Return ResourceManager.GetString("MnuSettingsRelative", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Overrange() As String
            Get
                Return ResourceManager.GetString("Overrange", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProbeCalibrated() As String
            Get
                Return ResourceManager.GetString("ProbeCalibrated", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProbeMax() As String
            Get
                Return ResourceManager.GetString("ProbeMax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProbeResolution() As String
            Get
                Return ResourceManager.GetString("ProbeResolution", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProbeSensitivity() As String
            Get
                Return ResourceManager.GetString("ProbeSensitivity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProbeSerialNo() As String
            Get
                Return ResourceManager.GetString("ProbeSerialNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RelativeCurrent() As String
            Get
                Return ResourceManager.GetString("RelativeCurrent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RelativeEnabled() As String
            Get
                Return ResourceManager.GetString("RelativeEnabled", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RelativeValue() As String
            Get
                Return ResourceManager.GetString("RelativeValue", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatusLabelLog() As String
            Get
                Return ResourceManager.GetString("StatusLabelLog", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TimerInterval() As String
            Get
                Return ResourceManager.GetString("TimerInterval", resourceCulture)
            End Get
        End Property
    End Module
End Namespace

''' <summary>
''' Holds two shared diagnostic switches that are configured under fixed names: a plain
''' BooleanSwitch, and a TraceFlagSwitch whose integer setting is treated as a set of enumTraceFlag
''' bits. Flag tests one bit, Level reads or writes the whole setting as the enum, and None reports
''' a zero setting.
''' </summary>
Public Class TraceSwitch
    Public Shared BoolSwitch As New System.Diagnostics.BooleanSwitch("PO7BooleanSwitch", "Boolean Switch Demo")

    Public Shared FlagSwitch As New TraceFlagSwitch("PO7FlagSwitch", "TraceSwitch for PO7")

    Public Class TraceFlagSwitch
        Inherits System.Diagnostics.Switch
        Public Sub New(ByVal displayName As String, ByVal description As String)
            MyBase.New(displayName, description)
        End Sub
        Public Property Level() As PatConstants.enumTraceFlag
            Get
                ' Enum.Parse accepts the decimal setting, so combined or undefined bit patterns
                ' still come back as an enum value.
                Return CType([Enum].Parse(GetType(PatConstants.enumTraceFlag), SwitchSetting.ToString()), PatConstants.enumTraceFlag)
            End Get

            Set(ByVal value As PatConstants.enumTraceFlag)
                SwitchSetting = value
            End Set
        End Property

        Public Function Flag(ByVal flaglev As PatConstants.enumTraceFlag) As Boolean
            ' True when any bit of flaglev is set in the switch setting. A setting of 5 passes
            ' flag 4 but not flag 2.
            Return (SwitchSetting And flaglev) > 0 AndAlso Not None
        End Function

        Public ReadOnly Property None() As Boolean
            Get
                Return SwitchSetting = 0
            End Get
        End Property
    End Class

End Class

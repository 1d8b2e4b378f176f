Imports Lib04
Imports Evrenex.Attributes

Namespace Global.Evrenex.CompilerService

Public Class SecurityPermission
    Inherits Permission

    Public Sub New()
        MyBase.new

        ' Each of the eight named flags starts as False after the base constructor has run, so a
        ' caller sets only the flags it wants turned on.
        Assertion = False
        ControlAppDomain = False
        ControlDomainPolicy = False
        ControlThread = False
        Execution = False
        RemotingConfiguration = False
        SkipVerification = False
        UnmanagedCode = False
    End Sub

    ''' <summary>
    ''' Each flag is marked as a named parameter and typed Evrenex.Common.Generic.Nullable(Of
    ''' Boolean), the same type RegistryPermission uses for Unrestricted.
    ''' </summary>
    <NamedParameter()> Public Property Assertion As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property ControlAppDomain As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property ControlDomainPolicy As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property ControlThread As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property Execution As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property RemotingConfiguration As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property SkipVerification As Evrenex.Common.Generic.Nullable(Of Boolean)
    <NamedParameter()> Public Property UnmanagedCode As Evrenex.Common.Generic.Nullable(Of Boolean)

    Protected Overrides ReadOnly Property ParameterMap As Dictionary(Of String, Integer)
        Get
            ' Same as RegistryPermission: a new map with only "Action" at index 0 is built on each
            ' read.
            Dim retValue As New Dictionary(Of String, Integer)

            retValue.Add("Action", 0)

            Return retValue
        End Get
    End Property

End Class

End Namespace

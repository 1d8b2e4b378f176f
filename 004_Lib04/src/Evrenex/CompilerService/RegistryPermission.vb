Imports Lib04
Imports Evrenex.Attributes

Namespace Global.Evrenex.CompilerService

Public Class RegistryPermission
    Inherits Permission

    Public Sub New()
        MyBase.New()

        ' Unrestricted is set to True after the base constructor has run, so it starts out True
        ' unless a caller changes it.
        Unrestricted = True
    End Sub

    <NamedParameter()> Public Property Unrestricted As Evrenex.Common.Generic.Nullable(Of Boolean)

    Protected Overrides ReadOnly Property ParameterMap As Dictionary(Of String, Integer)
        Get
            ' The map is built fresh on every read and holds only "Action" at index 0.
            Dim retValue As New Dictionary(Of String, Integer)

            retValue.Add("Action", 0)

            Return retValue
        End Get
    End Property

End Class

End Namespace

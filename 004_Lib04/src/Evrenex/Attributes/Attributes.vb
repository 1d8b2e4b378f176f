Namespace Global.Evrenex.Attributes

    ''' <summary>
    ''' The Evrenex name of Lib04.Attributes.NamedParameterAttribute.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
    Public Class NamedParameterAttribute
        Inherits Lib04.Attributes.NamedParameterAttribute
    End Class

End Namespace

Namespace Global.Evrenex.CompilerService

    ''' <summary>
    ''' The Evrenex name of Lib04.CompilerService.Permission.
    ''' </summary>
    Public MustInherit Class Permission
        Inherits Lib04.CompilerService.Permission
    End Class

End Namespace

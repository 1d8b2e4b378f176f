Namespace Global.System.Runtime.CompilerServices
    ''' <summary>
    ''' The compilers' overload priority (not in .NET Framework 4.8, so declared here). Callers write
    ''' Log(ex, Nothing) for "no class name"; Nothing fits a LogLevel as well as a String, so the
    ''' class name overloads carry a higher priority.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Method Or AttributeTargets.Constructor Or AttributeTargets.Property, AllowMultiple:=False, Inherited:=False)>
    Friend NotInheritable Class OverloadResolutionPriorityAttribute
        Inherits Attribute

        Public Sub New(priority As Integer)
            Me.Priority = priority
        End Sub

        Public ReadOnly Property Priority As Integer
    End Class
End Namespace

' Typed extensions of ObroFen.Common.LifetimeInfo. The base receives the expiration date and
' optional dismiss delegate, the first subclass adds a read-only Target, and the second adds a
' writable Custom field.
Namespace Common.Generic
Public Class LifetimeInfo(Of T)
    Inherits ObroFen.Common.LifetimeInfo

    Public ReadOnly Target As T

    Public Sub New(target As T, expirationDate As Date, Optional dismissTarget As PurgeDelegate = Nothing)
        MyBase.New(expirationDate, dismissTarget)
        Me.Target = target
    End Sub
End Class

Public Class LifetimeInfo(Of TTarget, TCustom)
    Inherits LifetimeInfo(Of TTarget)
    
    Public Custom As TCustom

    Public Sub New(target As TTarget, expirationDate As Date, Optional ByVal custom As TCustom = Nothing, Optional dismissTarget As PurgeDelegate = Nothing)
        MyBase.New(target, expirationDate, dismissTarget)
        Me.Custom = custom
    End Sub

End Class
End Namespace

#If Not CF Then
Namespace Collections
''' <summary>
''' Abstract base for resource pools. Each pool exposes a PoolState snapshot object, built once
''' during construction, and follows the standard dispose pattern.
''' </summary>
<System.ComponentModel.Browsable(False)> _
Public MustInherit Class PoolBase
    Implements IDisposable

#Region " Dispose logic "
    ' Flag: Has Dispose already been called?
    Protected _isDisposed As Boolean = False

    Protected MustOverride Sub Dispose(disposing As Boolean)

    Protected MustOverride Function CreatePoolState() As PoolState

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put your cleanup code in Dispose(disposing As Boolean)
        '
        If Not Me._isDisposed Then
            ' Setting the flag before calling Dispose(True) means a repeated or re-entrant call to
            ' Dispose does nothing.
            Me._isDisposed = True
            Me.Dispose(True)
        End If
    End Sub
#End Region

    Public Enum enumPriority
        lowest = -2
        normal = 0
        highest = 2
    End Enum

    Public ReadOnly State As PoolState

    Protected Sub New()
        ' The overridable factory runs inside the base constructor, before derived field
        ' initializers and constructor bodies, so overrides must not depend on them.
        Me.State = Me.CreatePoolState
    End Sub

    Public MustInherit Class PoolState
#Region "Pool elements"
        ''' <summary>
        ''' Gets the current number of currently active pool items.
        ''' </summary>
        Public MustOverride ReadOnly Property CurrentItems As Integer

        Public MustOverride ReadOnly Property PoolSize As Integer

        Public MustOverride ReadOnly Property InactiveItems As Integer

        Public MustOverride ReadOnly Property CurrentShutdowns As Integer

        Public MustOverride ReadOnly Property MaxConcurrentItems As Integer

        Public MustOverride ReadOnly Property AbortedItems As Long

        Public MustOverride ReadOnly Property ClosedItems As Long
#End Region

    End Class

End Class
End Namespace
#End If

' Exposes connection-pool counters as read-only delegates. Each read invokes the delegate given to
' the constructor, so the figure is computed at call time rather than captured when the object was
' built.
Namespace Communication
	Public Class ConnectionPoolState

		Public ReadOnly GetAbortedConnections As Func(Of Int64)
		Public ReadOnly GetClosedConnections As Func(Of Int64)
		Public ReadOnly GetCurrentConnections As Func(Of Integer)
		Public ReadOnly GetCurrentShutdownConnections As Func(Of Integer)
		Public ReadOnly GetInactiveConnections As Func(Of Integer)

		''' <summary>
		''' Friend, so only code in the same assembly can build one.
		''' </summary>
		Friend Sub New(
			getCurrentConnections As Func(Of Integer),
			getInactiveConnections As Func(Of Integer),
			getCurrentShutdownConnections As Func(Of Integer),
			getClosedConnections As Func(Of Int64),
			getAbortedConnections As Func(Of Int64))
			Me.GetAbortedConnections = getAbortedConnections
			Me.GetClosedConnections = getClosedConnections
			Me.GetCurrentConnections = getCurrentConnections
			Me.GetCurrentShutdownConnections = getCurrentShutdownConnections
			Me.GetInactiveConnections = getInactiveConnections
		End Sub

	End Class
End Namespace

' Read-only message contract carrying a message type, a target and its context, document and row
' identifiers, exception text and a raw DataRow.
Namespace Interfaces
	Public Interface IMessage
		ReadOnly Property MessageType As PatConstants.enumMessageType
		ReadOnly Property TargetName As String
		ReadOnly Property DocumentIdentifier() As Guid
		ReadOnly Property RowIdentifier As String
		ReadOnly Property ExceptionInfo As String
		ReadOnly Property TargetContext As String
		ReadOnly Property RawData As System.Data.DataRow
	End Interface
End Namespace

' Enumerator over messages that also exposes the current item typed as IMessage.
Namespace Interfaces
	Public Interface IMessageContainer
		Inherits System.Collections.IEnumerator

		ReadOnly Property CurrentMessage As IMessage

	End Interface
End Namespace

/*
 * Read-only feedback item pairing a message type with its message text.
 */
using PatConstants;
using System;

namespace MELVANIA.Connect.Responses
{
	public interface IFeedback
	{
		enumMessageType MessageType { get; }

		String Message { get; }
	}
}

/*
 * Settable list of reference strings, shared by the address and credential settings interfaces.
 */
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
	public interface ISettingsReferences
	{
		IList<string> References { get; set; }
	}
}

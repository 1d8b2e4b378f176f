/*
 * Holds a settable read-only list of mining source strings for document import.
 */
using System.Collections.Generic;

namespace MELVANIA.Connect.UserVariables
{
	public interface IDocumentImportVariables
	{
		IReadOnlyList<string> MiningSources { get; set; }
	}
}

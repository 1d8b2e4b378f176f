/*
 * Read-only description of a list request: query mode, number and context string.
 */
using System;

namespace MELVANIA.Connect.Requests
{
	public interface IListDefinition
	{
		String QueryMode { get; }
		Int32 Number { get; }

		String Context { get; }
	}
}

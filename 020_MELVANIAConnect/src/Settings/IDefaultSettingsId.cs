/*
 * Carries a settable string that holds the default settings id.
 */
using System;

namespace MELVANIA.Connect.Settings
{
	public interface IDefaultSettingsId
	{
		String DefaultId { get; set; }
	}
}

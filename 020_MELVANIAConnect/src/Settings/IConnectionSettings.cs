/*
 * Disposable pairing of address settings and credential settings that together describe one
 * connection.
 */
using System;

namespace MELVANIA.Connect.Settings
{
	public interface IConnectionSettings : IDisposable
	{
		IAddressSettings AddressSettings { get; set; }
		ICredentialSettings CredentialSettings { get; set; }
	}
}

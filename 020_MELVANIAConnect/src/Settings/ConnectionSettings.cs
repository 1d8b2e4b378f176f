

/*
 * Bundles an address part and a credential part behind IConnectionSettings. Disposing it disposes
 * the credential part, drops both references, and ignores any later Dispose calls.
 */
using System;

namespace MELVANIA.Connect.Settings
{
	public class ConnectionSettings : IConnectionSettings, IDisposable
	{
		public ConnectionSettings()
		{
		}

		public ConnectionSettings(IAddressSettings addressSettings, ICredentialSettings credentialSettings)
			: this()
		{
			AddressSettings = addressSettings;
			CredentialSettings = credentialSettings;
		}

		public IAddressSettings AddressSettings { get; set; }
		public ICredentialSettings CredentialSettings { get; set; }

		private bool disposedValue;

		protected virtual void Dispose(bool disposing)
		{
			if (!disposedValue)
			{
				if (disposing)
				{
					// Only the credential part is disposed here; the address part is just set to
					// null below.
					CredentialSettings?.Dispose();
				}

				AddressSettings = null;
				CredentialSettings = null;

				// Once set, any further Dispose call does nothing.
				disposedValue = true;
			}
		}

		public void Dispose()
		{
			// Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in der Methode "Dispose(bool disposing)" ein.
			Dispose(disposing: true);
			GC.SuppressFinalize(this);
		}
	}
}

using System;
using System.ComponentModel;
using System.Security;

namespace MELVANIA.Connect.Settings
{
	/// <summary>
	/// User login data; disposable because the password is held as a SecureString.
	/// </summary>
	public interface ICredentialSettings : IDisposable, ISettingsReferences, INotifyPropertyChanged, ISettingsId, ISettingsDescription
	{
		string Name { get; set; }
		/// <summary>
		/// A SecureString, so the password is not held in a plain string.
		/// </summary>
		SecureString Password { get; set; }

		String Source { get; set; }

		/// <summary>
		/// Obsolete; new code reads and writes CultureName.
		/// </summary>
		[Obsolete("01.07.2021 jdo: Use CultureName instead!")]
		String Language { get; set; }
		String CultureName { get; set; }

		/// <summary>
		/// Flag for connecting automatically with these credentials.
		/// </summary>
		Boolean AutomaticConnect { get; set; }

		/// <summary>
		/// Gets or sets the name of the Service that this credentials should be used for.
		/// </summary>
		string ServiceName { get; set; }

		bool UseVpn { get; set; }
	}
}

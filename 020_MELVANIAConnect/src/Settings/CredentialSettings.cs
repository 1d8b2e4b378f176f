
using MELVANIA.Security;
using System;
using System.Security;
using SecureString = System.Security.SecureString;
using System.Xml.Serialization;

namespace MELVANIA.Connect.Settings
{
	public class CredentialSettings : SettingsBase, ICredentialSettings, IDisposable
	{
		private bool disposedValue;

		#region IDisposable

		/// <summary>
		/// This runs only once. The password is disposed only on an explicit Dispose, while the
		/// fields are cleared in either case.
		/// </summary>
		protected virtual void Dispose(bool disposing)
		{
			if (!disposedValue)
			{
				if (disposing)
				{
					_password?.Dispose();
				}

				_name = null;
				_password = null;
				_source = null;
				_cultureName = null;
				_provider = null;
				_autoConnect = false;
				_serviceName = null;

				disposedValue = true;
			}
		}

		public void Dispose()
		{
			// Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in der Methode "Dispose(bool disposing)" ein.
			Dispose(disposing: true);
			GC.SuppressFinalize(this);
		}

		#endregion IDisposable Support

		/// <summary>
		/// Gets or sets the name of the user.
		/// This user name to access the database (MDXT user).
		/// </summary>
		/// <value>
		/// The username.
		/// </value>
		public string Name
		{
			get => _name;
			set => SetProperty(ref _name, value);
		}

		/// <summary>
		/// Gets or sets the password.
		/// This password to access the database (MDXT password)
		/// </summary>
		/// <value>
		/// The password.
		/// </value>
		public SerializableSecureString Password
		{
			get => _password;
			set
			{
				// Equality is by content, so assigning an equal password (including the same
				// instance) keeps the current value undisposed and raises no change. Otherwise the
				// old value is disposed before the new one is stored, so callers must not keep
				// using an instance they have replaced.
				if (!new SerializableSecureStringEqualityComparer().Equals(_password, value))
				{
					_password?.Dispose();
					_password = value;

					RaisePropertiesChanged(nameof(Password));
				}
			}
		}

		private SecureString ICredentialSettingsPassword
		{
			get => Password?.SecureString;
			set
			{
				// This follows the same rule as Password. Equal content leaves the stored wrapper
				// alone. Otherwise the old wrapper is disposed and the new SecureString is
				// wrapped, or null is stored. The notification names Password, since that is the
				// public property.
				if (!new SecureStringEqualityComparer().Equals(_password?.SecureString, value))
				{
					_password?.Dispose();
					_password = value == null ? null : new SerializableSecureString(value);

					RaisePropertiesChanged(nameof(Password));
				}
			}
		}

		/// <summary>
		/// Interface callers see a plain SecureString. Reads and writes go through the same
		/// dispose-and-notify rules as Password.
		/// </summary>
		SecureString ICredentialSettings.Password
		{
			get => ICredentialSettingsPassword;
			set => ICredentialSettingsPassword = value;
		}

		/// <summary>
		/// Gets or sets the address where smart-cube server is running or the service address
		/// </summary>
		/// <value>
		/// The source.
		/// </value>
		public string Source
		{
			get => _source;
			set => SetProperty(ref _source, value);
		}

		/// <summary>
		/// Gets or sets a value indicating whether the client should automatically connect or not.
		/// If AutoConnect is true so the client immediately goes and tries to connect using the
		///	supplied login data or connection data from configuration.
		/// If it fails it shows a kind of popup baloon to the system tray reporting the error.
		/// </summary>
		/// <value>
		///   <c>true</c> if this client should automatically connect; otherwise, <c>false</c>.
		/// </value>
		/// <obsolete>Use <see cref="AutomaticConnect" /> instead.</obsolete>
		[Obsolete("27.05.2021 jdo: Use AutomaticConnect instead!")]
		public bool AutoConnect
		{
			get => _autoConnect;
			set
			{
				// The old and new flags must stay equal. Only when AutoConnect actually changes is
				// AutomaticConnect updated, so both raise a change.
				if (SetProperty(ref _autoConnect, value))
				{ SetProperty(ref _automaticConnect, value, nameof(AutomaticConnect)); }
			}
		}

		/// <summary>
		/// Gets or sets a value indicating whether the client should automatically connect or not.
		/// If AutomaticConnect is true so the client immediately goes and tries to connect using the
		///	supplied login data or connection data from configuration.
		/// If it fails it shows a kind of popup baloon to the system tray reporting the error.
		/// </summary>
		/// <value>
		///   <c>true</c> if this client should automatically connect; otherwise, <c>false</c>.
		/// </value>
		public bool AutomaticConnect
		{
			get => _automaticConnect;
			set
			{
				// This keeps the old field in step so AutoConnect reads the same value. No
				// notification is raised for AutoConnect.
				if (SetProperty(ref _automaticConnect, value))
				{ _autoConnect = value; }
			}
		}

		/// <summary>
		/// Gets or sets a value indicating whether [save password forbidden].
		/// </summary>
		/// <value>
		/// <c>true</c> if [save password forbidden]; otherwise, <c>false</c>.
		/// Deprecated. Always returns false.
		/// </value>
		/// <obsolete>Always returns false.</obsolete>
		[Obsolete("01.07.2021 jdo: Not valid anymore. Will always return false.")]
		[XmlIgnore]
		public bool SavePasswordForbidden { get => false; set { } }

		/// <summary>
		/// Gets or sets the language of the client.
		/// </summary>
		/// <value>
		/// The language of the client in ISO format i.e. de / en / fr etc.
		/// </value>
		/// <obsolete>Use <see cref="CultureName" /> instead.</obsolete>
		[Obsolete("01.07.2021 jdo: Use CultureName instead!")]
		[XmlIgnore]
		public string Language { get => CultureName; set => CultureName = value; }

		/// <summary>
		/// Gets or sets the name of the culture.
		/// </summary>
		/// <value>
		/// The name of the culture.
		/// </value>
		/// <example>en-US</example>
		public string CultureName
		{
			get => _cultureName;
			set => SetProperty(ref _cultureName, value);
		}

		/// <summary>
		/// Gets or set the source of the database. Either sqlserver or oracle.
		/// </summary>
		/// <value>
		/// The provider.
		/// </value>
		public string Provider
		{
			get => _provider;
			set => SetProperty(ref _provider, value);
		}

		/// <summary>
		/// Gets or sets the name of the database server to connect to.
		/// </summary>
		/// <value>
		/// The name of the database server to connect to.
		/// </value>
		public string ServiceName
		{
			get => _serviceName;
			set => SetProperty(ref _serviceName, value);
		}

		/// <summary>
		/// Instead please use ServiceName
		/// </summary>
		/// <value>
		/// The connection string for the database to use.
		/// </value>
		/// <obsolete>Use <see cref="ServiceName" /> instead.</obsolete>
		[Obsolete("13.07.2021 jdo: Use ServiceName instead!")]
		[XmlIgnore]
		public string DBConnect
		{
			get => ServiceName;
			set
			{
				// This writes the same field as ServiceName and notifies under both names, so
				// bindings to either one refresh.
				if (SetProperty(ref _serviceName, value, nameof(ServiceName)))
				{ RaisePropertiesChanged(nameof(DBConnect)); }
			}
		}


		/// <summary>
		/// Gets or sets whether the BSConnectedEx should connect through VPN or not.
		/// </summary>
		/// <value>
		/// <c>true</c> if [wcf database connect]; otherwise, <c>false</c>.
		/// </value>
		public bool WcfDBConnect
		{
			get => _wcfDBConnect;
			set => SetProperty(ref _wcfDBConnect, value);
		}

		/// <summary>
		/// Gets or sets whether the BSConnectedEx should connect through VPN or not.
		/// </summary>
		/// <value>
		/// <c>true</c> if [wcf database connect]; otherwise, <c>false</c>.
		/// </value>
		bool ICredentialSettings.UseVpn
		{
			// UseVpn on the interface is the same stored setting as WcfDBConnect.
			get => WcfDBConnect;
			set => WcfDBConnect = value;
		}

		private string _name;
		private SerializableSecureString _password;
		private string _source;
		private bool _autoConnect;
		private bool _automaticConnect;
		private string _cultureName;
		private string _provider;
		private string _serviceName;
		private bool _wcfDBConnect;
	}
}

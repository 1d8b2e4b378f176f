/*
 * Holds the endpoint of a service connection: host, port, an optional identity and the full
 * service address. The public constructors chain down to the internal one, so host-only callers
 * get the default port, and the address is built from the pattern with that host and port. The Uri
 * constructor instead takes all three values from the Uri itself. Equality for every instance goes
 * through one shared static comparer. Disposing releases the identity and clears the fields.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;

using MELVANIA.Connect.Settings;
using MELVANIA.Core;

namespace MELVANIA.Connect
{
	[DebuggerDisplay("Host={Host},Port={Port},User={Identity.User},Source={Identity.Source}")]
	public class ConnectionData : IDisposable, IEquatable<IConnectionData>, IConnectionData, IConnectionDataDescriptionsProvider, IConnectionSettingsRelationProvider
	{
		#region Fields

		private bool disposedValue;

		#endregion

		public const String DefaultServiceAddressPattern = "net.tcp://{0}:{1}/PatWinService/PatWinServiceWCF";
		public const Int32 DefaultServicePort = 8085;

		#region IDisposable

		/// <summary>
		/// The identity is disposed only on the explicit Dispose path, not from the finalizer. The
		/// fields are cleared on both paths, and disposedValue turns any later call into a no-op.
		/// </summary>
		protected virtual void Dispose(Boolean disposing)
		{
			if (!disposedValue)
			{
				if (disposing)
				{
					this.Identity?.Dispose();
				}

				this.Host = null;
				this.Port = default;
				this.Identity = null;
				this.ServiceAddress = null;
				
				disposedValue = true;
			}
		}

		~ConnectionData()
		{
			// Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in der Methode "Dispose(bool disposing)" weiter oben ein.
			Dispose(false);
		}

		public void Dispose()
		{
			// Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in der Methode "Dispose(bool disposing)" weiter oben ein.
			Dispose(true);
			GC.SuppressFinalize(this);
		}

		#endregion

		#region IConnectionData

		public IConnectionDataDescriptions Descriptions { get; set; }

		public IConnectionSettingsRelation ConnectionSettingsRelation { get; set; }

		public String Host { get; private set; }

		public Int32 Port { get; private set; }

		public IIdentity Identity { get; private set; }

		public String ServiceAddress { get; private set; }

		#endregion

		#region IEquatable<IConnectionData>

		/// <summary>
		/// Both the instance and the static Equals go through the same comparer, so they always
		/// agree.
		/// </summary>
		public Boolean Equals(IConnectionData other) => ConnectionData.Equals(this, other);

		#endregion

		#region Static

		private static IEqualityComparer<IConnectionData> _equalityComparer = new IConnectionDataEqualityComparer();

		public static Boolean Equals(IConnectionData connectionData1, IConnectionData connectionData2) => _equalityComparer.Equals(connectionData1, connectionData2);

		#endregion

		#region Constructors

		public ConnectionData(String host)
			: this(host, ConnectionData.DefaultServicePort)
		{
		}

		public ConnectionData(String host, Int32 port)
			: this(host, port, (IIdentity)null)
		{
		}

		public ConnectionData(String host, Int32 port, IIdentity identity)
			: this(host, port, identity, String.Format(DefaultServiceAddressPattern, host, port))
		{
		}

		/// <summary>
		/// Stores the values as given and does not check that the address matches the host and
		/// port.
		/// </summary>
		internal ConnectionData(String host, Int32 port, IIdentity identity, String serviceAddress)
		{
			this.Host = host;
			this.Port = port;
			this.Identity = identity;
			this.ServiceAddress = serviceAddress;
		}

		/// <summary>
		/// A null Uri gives an empty host and address with the default port. Otherwise
		/// ServiceAddress is the Uri text, which need not follow DefaultServiceAddressPattern.
		/// </summary>
		public ConnectionData(Uri uri, IIdentity identity)
		{
			if (uri == null)
			{
				this.Host = String.Empty;
				this.Port = DefaultServicePort;
				this.ServiceAddress = String.Empty;
			}
			else
			{
				this.Host = uri.Host;
				this.Port = uri.Port;
				this.ServiceAddress = uri.ToString();
			}
			
			this.Identity = identity;
		}

		#endregion

		/// <summary>
		/// Formats the same address as the three-argument constructor, without creating an
		/// instance.
		/// </summary>
		public static String CreateAddress(String host, Int32 port) => String.Format(ConnectionData.DefaultServiceAddressPattern, host, port);
	}
}

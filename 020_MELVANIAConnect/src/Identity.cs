/*
 * Holds the credentials for a connection: a user name, its own copy of a password SecureString, a
 * source and a culture name. Each constructor chains to the shorter one and adds one value.
 * Equality goes through a static comparer created by the static constructor. Dispose releases the
 * copied password and clears every field.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Security;

using MELVANIA.Core;

namespace MELVANIA.Connect
{
	[DebuggerDisplay("User={User},PasswordLength={Password.Length},Source={Source},Language={Language}")]
	public class Identity : IDisposable, IEquatable<IIdentity>, IIdentity
	{
		#region Fields

		private bool disposedValue;

		private static IEqualityComparer<IIdentity> _equalityComparer;

		#endregion

		#region IDisposable

		/// <summary>
		/// The password copy is disposed only on explicit Dispose. disposedValue is set even when
		/// the block is skipped, so repeat calls change nothing.
		/// </summary>
		protected virtual void Dispose(Boolean disposing)
		{
			if (!disposedValue)
			{
				if (disposing)
				{
					Password?.Dispose();
				}

				this.User = null;
				this.Source = null;
				this.Password = null;
				this.CultureName = null;
			}

			disposedValue = true;
		}

		~Identity()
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

		#region IIdentity

		public String User { get; private set; }

		public SecureString Password { get; private set; }

		public String Source { get; private set; }

		/// <summary>
		/// Returns CultureName and has no value of its own.
		/// </summary>
		[Obsolete("01.07.2021 jd: Use CultureName instead!")]
		public String Language => CultureName;

		public String CultureName { get; private set; }

		#endregion

		#region IEquatable<IIdentity>

		public Boolean Equals(IIdentity other) => _equalityComparer.Equals(this, other);

		#endregion

		#region Static

		/// <summary>
		/// Runs before any member is used, so Equals always finds the comparer set.
		/// </summary>
		static Identity() => _equalityComparer = new IIdentityEqualityComparer();

		#endregion

		#region Constructors

		public Identity(String user, SecureString password)
		{
			this.User = user;
			// Copying means that when the caller disposes its SecureString, this instance keeps
			// its copy, and Dispose frees only that copy. A null password stays null.
			this.Password = password?.Copy();
		}

		public Identity(String user, SecureString password, String source)
			: this(user, password)
		{
			this.Source = source;
		}

		public Identity(String user, SecureString password, String source, String cultureName)
			: this(user, password, source)
		{
			this.CultureName = cultureName;
		}

		#endregion
	}
}

/*
 * Connection settings are equal when both their address settings and their credential settings are
 * equal under the matching equality comparers. Reference and null checks run first.
 */
using System.Collections.Generic;

using MELVANIA.Collections;

namespace MELVANIA.Connect.Settings
{
    public class ConnectionSettingsEqualityComparer : IEqualityComparer<IConnectionSettings>
    {
        public ConnectionSettingsEqualityComparer()
        {
            AddressSettingsComparer = new AddressSettingsEqualityComparer();
            CredentialSettingsComparer = new CredentialSettingsEqualityComparer();
        }

        IEqualityComparer<IAddressSettings> AddressSettingsComparer { get; }
        IEqualityComparer<ICredentialSettings> CredentialSettingsComparer { get; }

        public bool Equals( IConnectionSettings x, IConnectionSettings y )
        {
            if( ReferenceEquals( x, y ) )
                return true;
            if( x is null || y is null )
                return false;

            // && stops at the first mismatch, so credentials are checked only when the addresses
            // are equal.
            return AddressSettingsComparer.Equals( x.AddressSettings, y.AddressSettings ) &&
                   CredentialSettingsComparer.Equals( x.CredentialSettings, y.CredentialSettings );
        }

        public int GetHashCode( IConnectionSettings obj )
        {
            if (obj is null)
                return 0;

            // The XOR of the two part hashes stays consistent with Equals as long as each part
            // comparer is.
            return AddressSettingsComparer.GetHashCode( obj.AddressSettings ) ^ CredentialSettingsComparer.GetHashCode( obj.CredentialSettings );
        }
    }
}

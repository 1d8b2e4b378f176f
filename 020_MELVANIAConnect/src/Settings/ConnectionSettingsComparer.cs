/*
 * Orders connection settings by address first and by credentials second, handing each part to its
 * own comparer through ComparerBase.TryCompare.
 */
using System.Collections.Generic;

using MELVANIA.Collections;

namespace MELVANIA.Connect.Settings
{
    public class ConnectionSettingsComparer : ComparerBase<IConnectionSettings>
    {
        public ConnectionSettingsComparer()
        {
            AddressComparer = new AddressSettingsComparer();
            CredentialsComparer = new CredentialSettingsComparer();
        }

        IComparer<IAddressSettings> AddressComparer { get; }
        IComparer<ICredentialSettings> CredentialsComparer { get; }

        protected override int Compare( IConnectionSettings x, IConnectionSettings y, int defaultResult )
        {
            // The first TryCompare that returns true decides the result, so credentials are
            // compared only when the address comparison does not decide. If neither decides,
            // defaultResult is returned.
            var result = defaultResult;
            if( TryCompare(x.AddressSettings, y.AddressSettings, AddressComparer, ref result) ||
                TryCompare(x.CredentialSettings, y.CredentialSettings, CredentialsComparer, ref result ))
                return result;

            return defaultResult;
        }
    }
}

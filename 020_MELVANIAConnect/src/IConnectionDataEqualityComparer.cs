/*
 * Compares connection data by service address (ignoring case), by port, and by identity. Identity
 * comparison is delegated to an injectable comparer, IIdentityEqualityComparer by default. Host
 * takes no part in either the comparison or the hash.
 */
using System;
using System.Collections.Generic;

namespace MELVANIA.Connect
{
    public class IConnectionDataEqualityComparer : IEqualityComparer<IConnectionData>
    {
        public IConnectionDataEqualityComparer() : this(new IIdentityEqualityComparer()) { }

        public IConnectionDataEqualityComparer(bool ignorePassword) : this(new IIdentityEqualityComparer(ignorePassword)) { }

        public IConnectionDataEqualityComparer(IEqualityComparer<IIdentity> identityEqualityComparer)
        {
            // A null identity comparer is rejected at construction, so Equals and GetHashCode use
            // it without further checks.
            IdentityEqualityComparer = ArgumentValidation.ThrowIfNull(identityEqualityComparer, nameof(identityEqualityComparer));
        }

        public IEqualityComparer<IIdentity> IdentityEqualityComparer { get; }

        public bool Equals(IConnectionData x, IConnectionData y)
        {
            // The same reference, including both null, is equal, while exactly one null is not.
            if (ReferenceEquals(x, y))
            {
                return true;
            }
            if (x == null || y == null)
            {
                return false;
            }

            return
                string.Equals(x.ServiceAddress, y.ServiceAddress, StringComparison.OrdinalIgnoreCase) &&
                (x.Port == y.Port) &&
                IdentityEqualityComparer.Equals(x.Identity, y.Identity);
        }

        public int GetHashCode(IConnectionData obj)
        {
            if (obj == null)
            {
                return 0;
            }

            // Port is left out of the hash. Data that differ only in port, say 80 and 443, hash
            // alike but are unequal, which stays consistent with Equals. A null address
            // contributes 0.
            return (obj.ServiceAddress == null ? 0 : StringComparer.OrdinalIgnoreCase.GetHashCode(obj.ServiceAddress)) ^ IdentityEqualityComparer.GetHashCode(obj.Identity);
        }
    }
}

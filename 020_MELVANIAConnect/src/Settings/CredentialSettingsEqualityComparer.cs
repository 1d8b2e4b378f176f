/*
 * Compares credential settings by their visible fields and, unless passwords are ignored, also by
 * password. Equals and GetHashCode treat the same fields in the same way, so items that are equal
 * also hash equally.
 */
using System;
using System.Collections.Generic;
using System.Security;
using SecureString = System.Security.SecureString;
using MELVANIA.Security;

namespace MELVANIA.Connect.Settings
{
    public class CredentialSettingsEqualityComparer : IEqualityComparer<ICredentialSettings>
    {
        /// <summary>
        /// When this is null, passwords play no part in Equals or GetHashCode.
        /// </summary>
        protected readonly IEqualityComparer<SecureString> SecureStringEqualityComparer;

        public CredentialSettingsEqualityComparer()
            : this(false)
        {
        }

        /// <summary>
        /// Passing true gives a null password comparer, so two settings that differ only in
        /// password count as equal.
        /// </summary>
        public CredentialSettingsEqualityComparer(bool ignorePassword)
            : this(ignorePassword ? null : new SecureStringEqualityComparer())
        {
        }

        public CredentialSettingsEqualityComparer(IEqualityComparer<SecureString> secureStringEqualityComparer)
        {
            SecureStringEqualityComparer = secureStringEqualityComparer;
        }

        public bool Equals(ICredentialSettings x, ICredentialSettings y)
        {
            if (ReferenceEquals(x, y))
                return true;
            if (x == null || y == null)
                return false;

            // Name is compared ignoring case, so "Admin" and "admin" match. Source, CultureName
            // and ServiceName must match exactly by ordinal comparison.
            bool result =
                string.Equals(x.Name, y.Name, StringComparison.OrdinalIgnoreCase)
                    && string.Equals(x.Source, y.Source)
                    && CompareStrings(x.CultureName, y.CultureName)
                    && CompareStrings(x.ServiceName, y.ServiceName)
                    && x.UseVpn == y.UseVpn;
            // The password is compared only after all other fields match, and only when a password
            // comparer exists.
            if (result && SecureStringEqualityComparer != null)
            {
                result = SecureStringEqualityComparer.Equals(x.Password, y.Password);
            }

            return result;
        }

        private bool CompareStrings(string x, string y)
        {
            return string.Equals(x, y, StringComparison.Ordinal);
        }

        public int GetHashCode(ICredentialSettings obj)
        {
            if (obj == null)
                return 0;

            // Name is hashed with the same case-insensitive rule as Equals, so "Admin" and "admin"
            // give the same value. UseVpn is left out, which still keeps equal items hashing
            // equally.
            int result =
                (obj.Name == null ? 0 : StringComparer.OrdinalIgnoreCase.GetHashCode(obj.Name))
                    ^ (obj.Source?.GetHashCode() ?? 0)
                    ^ (obj.CultureName?.GetHashCode() ?? 0)
                    ^ (obj.ServiceName?.GetHashCode() ?? 0);
            if (SecureStringEqualityComparer != null)
            {
                result ^= SecureStringEqualityComparer.GetHashCode(obj.Password);
            }
            return result;
        }
    }
}

/*
 * Compares identities by user, source and culture name, all ignoring case. Passwords are also
 * compared unless IgnorePassword is set, through an injectable SecureString comparer. Hashes
 * combine the same fields. The password is turned into a plain string only inside GetHashCode.
 */
using MELVANIA.Security;
using System;
using System.Collections.Generic;
using System.Security;
using SecureString = System.Security.SecureString;

namespace MELVANIA.Connect
{
    public class IIdentityEqualityComparer : IEqualityComparer<IIdentity>
    {
        public IIdentityEqualityComparer() : this(new SecureStringEqualityComparer(), ignorePassword: false) { }

        public IIdentityEqualityComparer(bool ignorePassword) : this(new SecureStringEqualityComparer(), ignorePassword) { }

        public IIdentityEqualityComparer(IEqualityComparer<SecureString> secureStringComparer, bool ignorePassword)
        {
            // A null SecureString comparer is rejected here, even when IgnorePassword makes it
            // unused.
            SecureStringComparer = ArgumentValidation.ThrowIfNull(secureStringComparer, nameof(secureStringComparer));
            IgnorePassword = ignorePassword;
        }

        public IEqualityComparer<SecureString> SecureStringComparer { get; }
        public bool IgnorePassword { get; }

        public bool Equals(IIdentity x, IIdentity y)
        {
            if (x == null && y == null)
                return true;
            if (ReferenceEquals(x, y))
                return true;
            if (x == null || y == null)
                return false;

            var result =
                string.Equals(x.User, y.User, StringComparison.OrdinalIgnoreCase) &&
                string.Equals(x.Source, y.Source, StringComparison.OrdinalIgnoreCase) &&
                string.Equals(x.CultureName, y.CultureName, StringComparison.OrdinalIgnoreCase);
            // With IgnorePassword, identities that differ only in password are equal.
            if (!IgnorePassword)
            {
                result = result && SecureStringComparer.Equals(x.Password, y.Password);
            }
            return result;
        }

        public int GetHashCode(IIdentity obj)
        {
            if (obj == null)
            {
                return 0;
            }

            // Converts the password to plain text so it can be hashed with the other fields.
            string password = MELVANIA.Security.SecureString.ConvertToString(obj.Password);
            try
            {
                // Strings are hashed ignoring case, as Equals compares them, so identities
                // differing only in case hash alike.
                var hashCode = (obj.User == null ? 0 : StringComparer.OrdinalIgnoreCase.GetHashCode(obj.User)) ^ (obj.Source == null ? 0 : StringComparer.OrdinalIgnoreCase.GetHashCode(obj.Source)) ^ (obj.CultureName == null ? 0 : StringComparer.OrdinalIgnoreCase.GetHashCode(obj.CultureName));
                // An empty or null password adds nothing to the hash. With IgnorePassword the
                // password is left out entirely, matching Equals.
                if (!IgnorePassword && !string.IsNullOrEmpty(password))
                {
                    hashCode ^= password.GetHashCode();
                }
                return hashCode;
            }
            finally
            {
                // Drops the local reference to the plain password on every exit path, including
                // exceptions.
                password = null;
            }
        }
    }
}

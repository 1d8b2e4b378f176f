/*
 * Extensions that validate an identity and build new Identity objects, either copying all fields
 * or replacing one.
 */
using MELVANIA.Security;

namespace MELVANIA.Connect
{
    public static class IIdentityExtensions
    {
        /// <summary>
        /// Checks user, then password, then source, and throws the matching
        /// InvalidConnectionDataException subtype on the first failure. A non-null empty password
        /// passes, and CultureName is not checked.
        /// </summary>
        public static void Validate(this IIdentity identity)
        {
            if (string.IsNullOrEmpty(identity.User))
            {
                throw new UserNullException();
            }

            if (identity.Password == null)
            {
                throw new PasswordNullException();
            }

            if (string.IsNullOrEmpty(identity.Source))
            {
                throw new SourceNullException();
            }
        }

        public static bool HasPassword(this IIdentity identity) => identity?.Password != null;

        /// <summary>
        /// Builds a new Identity from the same four values. The identity must not be null.
        /// </summary>
        public static IIdentity Copy(this IIdentity identity)
        {
            return new Identity(identity.User, identity.Password, identity.Source, identity.CultureName);
        }

        public static IIdentity ChangePassword(this IIdentity identity, System.Security.SecureString password)
        {
            return new Identity(identity.User, password, identity.Source, identity.CultureName);
        }

        public static IIdentity ChangeSource(this IIdentity identity, string source)
        {
            return new Identity(identity.User, identity.Password, source, identity.CultureName);
        }
    }
}

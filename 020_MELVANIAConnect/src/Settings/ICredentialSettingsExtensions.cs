/*
 * Helpers for credential settings: copying, turning them into an identity, validating, overwriting
 * from other settings and building a display text from name, source and culture.
 */
using MELVANIA.Security;
using System.Text;

namespace MELVANIA.Connect.Settings
{
    public static class ICredentialSettingsExtensions
    {
        public static ICredentialSettings Copy(this ICredentialSettings credentialSettings)
        {
            // The password is copied through its own Copy rather than shared, and the copy is cast
            // to SerializableSecureString.
            return new CredentialSettings
            {
                Description = credentialSettings.Description,
                Id = credentialSettings.Id,
                References = credentialSettings.References,
                Name = credentialSettings.Name,
                Password = (SerializableSecureString)credentialSettings.Password?.Copy(),
                Source = credentialSettings.Source,
                CultureName = credentialSettings?.CultureName,
                ServiceName = credentialSettings.ServiceName,
                AutomaticConnect = credentialSettings.AutomaticConnect,
                WcfDBConnect = credentialSettings.UseVpn
            };
        }

        public static IIdentity ToIdentity(this ICredentialSettings credentialSettings)
        {
            if (credentialSettings == null)
                return null;

            // ServiceName, UseVpn and AutomaticConnect are not passed to the identity.
            return new Identity(credentialSettings.Name, credentialSettings.Password, credentialSettings.Source, credentialSettings.CultureName);
        }

        /// <summary>
        /// Name and Source must be non-blank and the password non-empty. For example, Name "admin"
        /// and Source "main" with an empty password give false.
        /// </summary>
        public static bool IsValid(this ICredentialSettings credentialSettings)
        {
            if (credentialSettings == null)
                return false;
            if (string.IsNullOrWhiteSpace(credentialSettings.Name))
                return false;
            if ((credentialSettings.Password?.Length ?? 0) == 0)
                return false;

            return !string.IsNullOrWhiteSpace(credentialSettings.Source);
        }

        public static bool HasPassword(this ICredentialSettings credentialSettings)
        {
            return credentialSettings?.Password != null;
        }

        public static bool UpdateSettings(this ICredentialSettings credentialSettings, ICredentialSettings newCredentialSettings)
        {
            if (credentialSettings == null || newCredentialSettings == null)
                return false;

            credentialSettings.Name = newCredentialSettings.Name;
            // The password is copied, so later changes to either password object do not affect the
            // other.
            credentialSettings.Password = newCredentialSettings.Password?.Copy();
            credentialSettings.Source = newCredentialSettings.Source;
            credentialSettings.CultureName = newCredentialSettings.CultureName;
            credentialSettings.ServiceName = newCredentialSettings.ServiceName;
            credentialSettings.UseVpn = newCredentialSettings.UseVpn;
            credentialSettings.AutomaticConnect = newCredentialSettings.AutomaticConnect;

            // Id and References are not changed, so links to the address half survive an update.
            credentialSettings.Description = newCredentialSettings.Description;

            return true;
        }

        public static string GetDescription(this ICredentialSettings credentialSettings)
        {
            if (credentialSettings == null)
                return string.Empty;

            if (string.IsNullOrEmpty(credentialSettings.Description))
            {
                // For example, Name "admin", Source "main" and CultureName "en-US" give
                // "admin@main(en-US)". With no source or culture, the text is just the name, or
                // empty if the name is null.
                var stringBuilder = new StringBuilder();
                stringBuilder.Append(credentialSettings.Name);
                if (!string.IsNullOrEmpty(credentialSettings.Source))
                {
                    stringBuilder.Append("@");
                    stringBuilder.Append(credentialSettings.Source);
                }
                if (!string.IsNullOrEmpty(credentialSettings.CultureName))
                {
                    stringBuilder.Append("(");
                    stringBuilder.Append(credentialSettings.CultureName);
                    stringBuilder.Append(")");
                }
                return stringBuilder.ToString();
            }
            return credentialSettings.Description;
        }
    }
}

/*
 * Extension methods that validate connection data, build changed copies of it, compare it,
 * describe it as text, and convert it into connection settings. The Change methods create a new
 * ConnectionData with the old host, port and service address and a new identity. They carry over
 * the settings relation and descriptions. GetConnectionSettingRelation and
 * GetConnectionDataDescriptions find those values whether the data implements the interfaces
 * itself or exposes them through a provider. ToConnectionSettings fills fresh address and
 * credential settings from the same fields.
 */
using MELVANIA.Connect.Settings;
using System.Collections.Generic;
using System.Security;
using System.Text;
using ICSs = MELVANIA.Connect.Settings.IConnectionSettings;
using CSs = MELVANIA.Connect.Settings.ConnectionSettings;
using MELVANIA.Collections;
using System;

namespace MELVANIA.Connect
{
    public static class IConnectionDataExtensions
    {
        /// <summary>
        /// Checks run in this order and throw on the first failure: null data, null identity, blank
        /// host, negative port, then the identity's own checks for user, password and source.
        /// </summary>
        public static void Validate(this IConnectionData connectionData)
        {
            if (connectionData == null)
            {
                throw new InvalidOperationException(nameof(connectionData) + " must be filled.");
            }

            if (connectionData.Identity == null)
                throw new InvalidOperationException(nameof(connectionData.Identity) + " must be filled.");

            if (string.IsNullOrWhiteSpace(connectionData.Host))
                throw new InvalidOperationException(nameof(connectionData.Host) + " must be filled.");

            // A port of 0 passes this check, since only negative values are rejected.
            if (connectionData.Port < 0)
                throw new InvalidOperationException(nameof(connectionData.Port) + " must be greater than 0");

            // Throws an exception if the identity is not valid.
            connectionData.Identity.Validate();
        }

        /// <summary>
        /// Null data has no password. Data with a null identity also returns false, because the
        /// identity extension tolerates null.
        /// </summary>
        public static bool HasPassword(this IConnectionData connectionData)
        {
            if (connectionData == null)
            {
                return false;
            }
            return connectionData.Identity.HasPassword();
        }

        /// <summary>
        /// The identity must not be null. The result is a new ConnectionData built through
        /// ChangeIdentity with a fresh Identity.
        /// </summary>
        public static IConnectionData Copy(this IConnectionData connectionData)
        {
            IIdentity identity = connectionData.Identity.Copy();
            return connectionData.ChangeIdentity(identity);
        }

        /// <summary>
        /// Host, Port and ServiceAddress are kept. The relation and descriptions are copied as
        /// references and are null when the source offers neither.
        /// </summary>
        public static IConnectionData ChangeIdentity(this IConnectionData connectionData, IIdentity identity)
        {
            return new ConnectionData(connectionData.Host, connectionData.Port, identity, connectionData.ServiceAddress)
            {
                ConnectionSettingsRelation = connectionData.GetConnectionSettingRelation(),
                Descriptions = connectionData.GetConnectionDataDescriptions()
            };
        }

        /// <summary>
        /// Returns new data and leaves the original connection data and its identity unchanged.
        /// </summary>
        public static IConnectionData ChangePassword(this IConnectionData connectionData, SecureString password)
        {
            IIdentity identity = connectionData.Identity.ChangePassword(password);
            return connectionData.ChangeIdentity(identity);
        }

        public static IConnectionData ChangeSource(this IConnectionData connectionData, string source)
        {
            IIdentity identity = connectionData.Identity.ChangeSource(source);
            return connectionData.ChangeIdentity(identity);
        }

        /// <summary>
        /// TEqualityComparer needs a public parameterless constructor, and a new comparer is
        /// created on every call.
        /// </summary>
        public static bool Equals<TEqualityComparer>(this IConnectionData connectionData, IConnectionData otherConnectionData)
            where TEqualityComparer : IEqualityComparer<IConnectionData>, new()
        {
            var equalityComparer = new TEqualityComparer();
            return equalityComparer.Equals(connectionData, otherConnectionData);
        }

        public static string ToDetailedString(this IConnectionData connectionData)
        {
            var command = new StringBuilder();
            // The password is never written. Only address, user, source and culture name appear,
            // with the identity fields quoted.
            _ = command.AppendKeyValue(nameof(connectionData.ServiceAddress), connectionData.ServiceAddress);

            IIdentity identity = connectionData.Identity;
            if (identity == null)
                command.AppendKeyValue(nameof(connectionData.Identity), "[NULL]");
            else
            {
                _ = command.AppendKeyValue(nameof(identity.User), identity.User, quoted: true)
                           .AppendKeyValue(nameof(identity.Source), identity.Source, quoted: true)
                           .AppendKeyValue(nameof(identity.CultureName), identity.CultureName, quoted: true);
            }

            return command.ToString();
        }

        /// <summary>
        /// Includes the password by default.
        /// </summary>
        public static ICSs ToConnectionSettings(this IConnectionData connectionData)
        {
            return ToConnectionSettings(connectionData, true);
        }

        public static ICSs ToConnectionSettings(this IConnectionData connectionData, bool includePassword)
        {
            // Both reference lists start empty rather than null.
            ICSs connectionSettings = new CSs(new AddressSettings(), new CredentialSettings());

            IAddressSettings addressSettings = connectionSettings.AddressSettings;
            addressSettings.References = new List<string>();

            ICredentialSettings credentialSettings = connectionSettings.CredentialSettings;
            credentialSettings.References = new List<string>();

            addressSettings.Address = connectionData.ServiceAddress;
            // The identity must be non-null here, unlike in ToDetailedString, which handles a null
            // identity.
            credentialSettings.Name = connectionData.Identity.User;
            // SecureString.Copy gives the settings their own password instance. When
            // includePassword is false or there is no password, the settings password stays null.
            credentialSettings.Password = includePassword ? connectionData.Identity.Password?.Copy() : null;
            credentialSettings.Source = connectionData.Identity.Source;
            credentialSettings.CultureName = connectionData.Identity.CultureName;

            IConnectionSettingsRelation connectionSettingsRelation = connectionData.GetConnectionSettingRelation();
            // Without a relation, both settings ids keep the values the new settings objects start
            // with.
            if (connectionSettingsRelation != null)
            {
                addressSettings.Id = connectionSettingsRelation.AddressSettingsId;
                credentialSettings.Id = connectionSettingsRelation.CredentialSettingsId;
            }

            IConnectionDataDescriptions descriptions = connectionData.GetConnectionDataDescriptions();
            if (descriptions != null)
            {
                addressSettings.Description = descriptions.AddressDescription;
                credentialSettings.Description = descriptions.CredentialDescription;
            }

            return connectionSettings;
        }

        public static IConnectionSettingsRelation GetConnectionSettingRelation(this IConnectionData connectionData)
        {
            // Data that is itself a relation takes precedence over one exposed through a provider.
            // The result is null when neither applies.
            if (connectionData is IConnectionSettingsRelation connectionSettingsRelation)
            {
                return connectionSettingsRelation;
            }

            return (connectionData as IConnectionSettingsRelationProvider)?.ConnectionSettingsRelation;
        }

        public static IConnectionDataDescriptions GetConnectionDataDescriptions(this IConnectionData connectionData)
        {
            // Same precedence as for the relation: the data itself first, then a provider's
            // Descriptions, otherwise null.
            if (connectionData is IConnectionDataDescriptions connectionDataDescriptions)
            {
                return connectionDataDescriptions;
            }

            return (connectionData as IConnectionDataDescriptionsProvider)?.Descriptions;
        }
    }
}

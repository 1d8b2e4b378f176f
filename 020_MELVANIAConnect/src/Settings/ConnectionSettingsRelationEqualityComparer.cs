
using System;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    /// <summary>
    /// Comparer für IConnectionSettingsRelation
    /// </summary>
    public class ConnectionSettingsRelationEqualityComparer : IEqualityComparer<IConnectionSettingsRelation>
    {
        /// <summary>
        /// Instance der Klasse generieren
        /// </summary>
        public ConnectionSettingsRelationEqualityComparer() : this(false, false) { }
        /// <summary>
        /// Instance der Klasse generieren
        /// </summary>
        /// <param name="ignoreAddressSettings"></param>
        /// <param name="ignoreCredentialSettings"></param>
        public ConnectionSettingsRelationEqualityComparer(bool ignoreAddressSettings, bool ignoreCredentialSettings)
        {
            NullResult = true;
            IgnoreAddressSettings = ignoreAddressSettings;
            IgnoreCredentialSettings = ignoreCredentialSettings;
        }
        /// <summary>
        /// AddressSettings werden ignoriert
        /// </summary>
        public bool IgnoreAddressSettings { get; set; }
        /// <summary>
        /// CredentialSettings werden ignoriert
        /// </summary>
        public bool IgnoreCredentialSettings { get; set; }
        /// <summary>
        /// Ergebnis bei Vergleich zwischen 2 null-Objekten
        /// </summary>
        public bool NullResult { get; set; }

        /// <inheritdoc />
        public bool Equals(IConnectionSettingsRelation x, IConnectionSettingsRelation y)
        {
            // Must come before the one-null check, or NullResult would never apply.
            if (x == null && y == null)
                return NullResult;

            if (x == null || y == null)
                return false;

            // An ignored part is not compared, so with both flags set any two non-null links are
            // equal.
            return (IgnoreAddressSettings || Equals(x.AddressSettingsId, y.AddressSettingsId))
                && (IgnoreCredentialSettings || Equals(x.CredentialSettingsId, y.CredentialSettingsId));
        }
        internal static bool Equals(string x, string y)
        {
            // Two null Ids count as unequal, so links without Ids match only when that part is
            // ignored. NullResult applies only to null links.
            if (x == null && y == null)
                return false; ;

            return string.Equals(x, y, StringComparison.Ordinal);
        }
        /// <summary>
        /// Generiert den Hash auf Basis der aktuellen ...Id-Properties + <see cref="IgnoreAddressSettings"/> bzw. <see cref="IgnoreCredentialSettings"/>
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        public int GetHashCode(IConnectionSettingsRelation obj)
        {
            // Skips the same parts as Equals, so equal links get equal hashes. Changing a flag
            // while links sit in a set breaks lookups. obj must not be null.
            int hashCode = 0;

            if (!IgnoreAddressSettings)
                hashCode ^= obj.AddressSettingsId?.GetHashCode() ?? 0;

            if (!IgnoreCredentialSettings)
                hashCode ^= obj.CredentialSettingsId?.GetHashCode() ?? 0;

            return hashCode;
        }
    }
}

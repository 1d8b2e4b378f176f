/*
 * Helpers for address settings: copying, parsing the address into an absolute URI, reading host
 * and port from it, checking that an address is present, overwriting editable fields and building
 * a display text. The host, port and description helpers all depend on CreateUri, so an address
 * that does not parse gives an empty host and the default port.
 */
using MELVANIA.Diagnostics.Logging;
using System;

namespace MELVANIA.Connect.Settings
{
    public static class IAddressSettingsExtensions
    {
        public static IAddressSettings Copy(this IAddressSettings addressSettings)
        {
            // Id and References are carried over, so the copy still links to the same credential
            // ids.
            return
                new AddressSettings(addressSettings.Address)
                {
                    Description = addressSettings.Description,
                    Id = addressSettings.Id,
                    References = addressSettings.References
                };
        }

        public static Uri CreateUri(this IAddressSettings addressSettings)
        {
            try
            {
                // A string that is not an absolute URI, such as "server01", makes TryCreate return
                // false, and the method returns null. A null addressSettings throws inside the
                // try, and that exception is logged before null is returned.
                if (Uri.TryCreate(addressSettings.Address, UriKind.Absolute, out var result))
                    return result;
            }
            catch (Exception ex)
            {
                Logger.Log(ex, nameof(IAddressSettingsExtensions));
            }

            return null;
        }

        public static string GetHost(this IAddressSettings addressSettings)
        {
            return CreateUri(addressSettings)?.Host ?? string.Empty;
        }

        public static int GetPort(this IAddressSettings addressSettings)
        {
            return CreateUri(addressSettings)?.Port ?? ConnectionData.DefaultServicePort;
        }

        public static bool IsValid(this IAddressSettings addressSettings)
        {
            if (addressSettings == null)
                return false;
            // Only checks that an address string is present. An address that does not parse as a
            // URI still counts as valid here.
            if (string.IsNullOrWhiteSpace(addressSettings.Address))
                return false;

            return true;
        }

        public static bool UpdateSettings(this IAddressSettings addressSettings, IAddressSettings newAddressSettings)
        {
            if (addressSettings == null || newAddressSettings == null)
                return false;

            // Only Address and Description are overwritten. Id and References stay as they were,
            // so existing links are kept.
            addressSettings.Address = newAddressSettings.Address;
            addressSettings.Description = newAddressSettings.Description;

            return true;
        }

        public static string GetDescription(this IAddressSettings addressSettings)
        {
            if (addressSettings == null)
                return string.Empty;

            if (string.IsNullOrEmpty(addressSettings.Description))
            {
                // With no description, the host is shown. If the address does not parse, the host
                // is empty and so is the result.
                return addressSettings.GetHost();
            }
            return addressSettings.Description;
        }
    }
}

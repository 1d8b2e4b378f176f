using System;

namespace MELVANIA.Connect.Settings.IDefaultSettingsIdExtensions
{
    public static class IDefaultSettingsIdExtensions
    {
        /// <summary>
        /// Sets DefaultId to the given default settings' id when it names another entry (or none).
        /// True when DefaultId was changed.
        /// </summary>
        public static bool UpdateDefaultIdIfInvalid(this IDefaultSettingsId defaultSettingsId, ISettingsId defaultSettings)
        {
            if (defaultSettingsId == null || defaultSettings == null)
                return false;
            if (string.Equals(defaultSettingsId.DefaultId, defaultSettings.Id, StringComparison.Ordinal))
                return false;

            defaultSettingsId.DefaultId = defaultSettings.Id;
            return true;
        }
    }
}

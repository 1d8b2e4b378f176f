using System;
using System.Collections.Generic;
using System.Linq;

namespace MELVANIA.Connect.Settings.ISettingsReferencesExtensions
{
    public static class ISettingsReferencesExtensions
    {
        /// <summary>
        /// Makes the settings refer to the given settings' id; with removeOtherReferences the
        /// other references are dropped. True when the references changed.
        /// </summary>
        public static bool UpdateReferences(this ISettingsReferences settingsReferences, ISettingsId settingsId, bool removeOtherReferences = false)
        {
            if (settingsReferences == null || settingsId == null)
                return false;

            bool changed = false;
            if (settingsReferences.References == null)
                settingsReferences.References = new List<string>();

            IList<string> references = settingsReferences.References;
            if (removeOtherReferences)
            {
                foreach (string reference in references.Where(x => !string.Equals(x, settingsId.Id, StringComparison.Ordinal)).ToList())
                {
                    references.Remove(reference);
                    changed = true;
                }
            }

            if (!references.Contains(settingsId.Id, StringComparer.Ordinal))
            {
                references.Add(settingsId.Id);
                changed = true;
            }

            return changed;
        }
    }
}

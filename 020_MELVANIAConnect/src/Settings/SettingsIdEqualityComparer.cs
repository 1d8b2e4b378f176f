using System;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    /// <summary>Settings are equal when their ids are equal (ordinal).</summary>
    public class SettingsIdEqualityComparer : IEqualityComparer<ISettingsId>
    {
        public bool Equals(ISettingsId x, ISettingsId y)
        {
            if (ReferenceEquals(x, y))
                return true;
            if (x == null || y == null)
                return false;
            return string.Equals(x.Id, y.Id, StringComparison.Ordinal);
        }

        public int GetHashCode(ISettingsId obj) => obj?.Id?.GetHashCode() ?? 0;
    }
}

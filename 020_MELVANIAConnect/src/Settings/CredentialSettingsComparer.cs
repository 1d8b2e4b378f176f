/*
 * Orders credential settings by Source, then Name, then CultureName, stopping at the first
 * TryCompare that returns true.
 */
using MELVANIA.Collections;

namespace MELVANIA.Connect.Settings
{
    public class CredentialSettingsComparer : ComparerBase<ICredentialSettings>
    {
        protected override int Compare( ICredentialSettings x, ICredentialSettings y, int defaultResult )
        {
            // Starts from 0 instead of defaultResult. defaultResult is returned only when none of
            // the three comparisons decides.
            var result = 0;
            if (TryCompare( x.Source, y.Source, ref result) ||
                TryCompare( x.Name, y.Name, ref result) ||
                TryCompare( x.CultureName, y.CultureName, ref result ) )
                return result;

            return defaultResult;
        }
    }
}

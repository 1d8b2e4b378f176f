/*
 * Orders address settings by their Address text using string.CompareTo. An item with a null
 * Address fails CanCompare, so its case is left to ComparerBase.
 */
using MELVANIA.Collections;

namespace MELVANIA.Connect.Settings
{
    public class AddressSettingsComparer : ComparerBase<IAddressSettings>
    {
        protected override int Compare( IAddressSettings x, IAddressSettings y, int defaultResult )
        {
            return x.Address.CompareTo( y.Address );
        }

        protected override bool CanCompare( IAddressSettings value )
        {
            return base.CanCompare( value ) && ( value.Address != null );
        }
    }
}

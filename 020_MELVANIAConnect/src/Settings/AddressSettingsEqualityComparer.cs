/*
 * Address settings are equal when their Address strings match with case ignored. The same
 * instance, or two nulls, are equal, and one null is not.
 */
using System;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    public class AddressSettingsEqualityComparer : IEqualityComparer<IAddressSettings>
    {
        public bool Equals( IAddressSettings x, IAddressSettings y )
        {
            if( ReferenceEquals( x, y ) )
                return true;
            if( x is null || y is null )
                return false;

            return string.Equals( x.Address, y.Address, StringComparison.OrdinalIgnoreCase );
        }

        public int GetHashCode( IAddressSettings obj )
        {
            // Hash ignores case, matching Equals.
            return obj?.Address is null ? 0 : StringComparer.OrdinalIgnoreCase.GetHashCode( obj.Address );
        }
    }
}

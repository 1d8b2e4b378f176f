using System;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    /// <summary>Address and credential pairs, with the relation of the default pair.</summary>
    public interface IConnectionSettingsCollection : IList<IConnectionSettings>, IDefaultSettingsRelationProvider, IDisposable
    {
    }
}

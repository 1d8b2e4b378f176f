using System;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    /// <summary>Stored settings items of one kind, one of them marked default by its id.</summary>
    public interface ISettingsCollection<TSettings> : IList<TSettings>, IDefaultSettingsId, IDisposable
        where TSettings : class, ISettingsId
    {
    }
}

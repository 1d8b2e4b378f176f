using System.Collections.Generic;

namespace MELVANIA.Connect
{
    /// <summary>What a data source tells before login: whether to retype the password and its cultures.</summary>
    public interface IPublicSourceInformation
    {
        bool IsRetypePasswordRecommended { get; }
        IReadOnlyList<string> CultureNames { get; }
    }
}

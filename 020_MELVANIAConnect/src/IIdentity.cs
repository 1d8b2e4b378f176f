using System;
using System.Security;

namespace MELVANIA.Connect
{
    /// <summary>The login of a connection: user, password, data source and culture.</summary>
    public interface IIdentity : IDisposable
    {
        string User { get; }
        SecureString Password { get; }
        string Source { get; }
        [Obsolete("01.07.2021 jd: Use CultureName instead!")]
        string Language { get; }
        string CultureName { get; }
    }
}

/*
 * Read-only holder for whether retyping the password is recommended and for a list of culture
 * names. Both are set once in the constructor.
 */
using System.Collections.Generic;
using System.Diagnostics;

namespace MELVANIA.Connect
{
    [DebuggerDisplay("IsRetypePasswordRecommended:{IsRetypePasswordRecommended}, CultureNames={CultureNames.Count}")]
    public class PublicSourceInformation : IPublicSourceInformation
    {
        public PublicSourceInformation(bool retypePasswordRecommended, IReadOnlyList<string> cultureNames)
        {
            IsRetypePasswordRecommended = retypePasswordRecommended;
            // The list reference is stored as given, without copying, so later changes to the
            // caller's list show through.
            CultureNames = cultureNames;
        }

        public bool IsRetypePasswordRecommended { get; }

        public IReadOnlyList<string> CultureNames { get; }
    }
}

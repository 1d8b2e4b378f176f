using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Diagnostics;
using System.Globalization;
using System.Linq;

namespace MELVANIA.Connect
{
    /// <summary>
    /// Converts language names to single character codes used in TelteRia.
    /// </summary>
    [Obsolete("30.06.2021 jdo: Use MELVANIA.TelteRiaCultureInfo instead()")]
    public class TelteRiaLanguageConverter
    {
        public TelteRiaLanguageConverter()
        {
            // Built once per instance from the cultures installed on the machine, so the lists can
            // differ between systems.
            LanguageNameMapping = CreateLanguageNameMapping();
            DefaultLanguageName = "en-US";
            // Unknown names fall back to the German code while an empty code falls back to en-US,
            // so the two directions are not symmetric.
            DefaultTelteRiaSingleCharLanguage = "D";
        }

        /// <summary>
        /// Maps a single char code to information regarding language names.
        /// </summary>
        public IReadOnlyDictionary<string, LanguageNameInfo> LanguageNameMapping { get; }

        /// <summary>
        /// Default language name in case no TelteRia proprietary language names are assigned.
        /// </summary>
        public string DefaultLanguageName { get; }

        /// <summary>
        /// Default TelteRia proprietary single char value. This value is used to convert language names not covered by the TelteRia proprietary keys.
        /// </summary>
        public string DefaultTelteRiaSingleCharLanguage { get; }

        private IReadOnlyDictionary<string, LanguageNameInfo> CreateLanguageNameMapping()
        {
            IEnumerable<CultureInfo> cultures = CultureInfo.GetCultures(CultureTypes.SpecificCultures).ToList();

            return new ReadOnlyDictionary<string, LanguageNameInfo>(new Dictionary<string, LanguageNameInfo>
            {
                {"D", new LanguageNameInfo(cultures, "de")},
                {
                    "E",
                    new LanguageNameInfo(cultures, "en", defaultLanguageName:
                        "en-US")
                },
                {"F", new LanguageNameInfo(cultures, "fr")},
                {"J", new LanguageNameInfo(cultures, "ja", defaultLanguageName: "ja-JP")}
            });
        }

        /// <summary>
        /// Provides an appropriate language name for a given single char code.
        /// </summary>
        /// <param name="singleCharLanguage">Single char code. This string may be empty (indicating no information) or must have a single character.</param>
        /// <exception cref="ArgumentException">Thrown if <paramref name="singleCharLanguage"/> is not empty and has more than a single char.</exception>
        public string ConvertSingleCharLanguageToLanguageName(string singleCharLanguage)
        {
            if (string.IsNullOrEmpty(singleCharLanguage))
                return DefaultLanguageName;

            if (singleCharLanguage.Length != 1)
                throw new ArgumentException("Argument must have a length of one. Current length is " + Convert.ToString(singleCharLanguage.Length), nameof(singleCharLanguage));

            LanguageNameInfo languageMappingInfo = null;

            string languageName;
            // Lookup is case-sensitive, so a lowercase code falls back to the default language.
            if (LanguageNameMapping.TryGetValue(singleCharLanguage, out languageMappingInfo))
                languageName = languageMappingInfo.DefaultLanguageName;
            else
                languageName = DefaultLanguageName;

            return languageName;
        }

        /// <summary>
        /// Provides an appropriate single char code from a given language name.
        /// </summary>
        /// <param name="languageName">Language name to convert.</param>
        public string ConvertLanguageNameToSingleCharLanguage(string languageName)
        {
            // A null name matches nothing and yields the default code.
            var telteRiaSingleCharLanguage =
                LanguageNameMapping
                    .FirstOrDefault(x =>
                        x.Value.LanguageNames.Contains(languageName, StringComparer.OrdinalIgnoreCase)).Key;

            if (string.IsNullOrEmpty(telteRiaSingleCharLanguage))
                telteRiaSingleCharLanguage = DefaultTelteRiaSingleCharLanguage;

            return telteRiaSingleCharLanguage;
        }

        [DebuggerDisplay("DefaultLanguageName={DefaultLanguageName}, LanguageNames={LanguageNames.Count}")]
        public class LanguageNameInfo
        {
            internal LanguageNameInfo(IEnumerable<CultureInfo> allCultures, string parentTwoLetterLanuageName)
                : this(
                    allCultures,
                    parentTwoLetterLanuageName,
                    $"{parentTwoLetterLanuageName}-{parentTwoLetterLanuageName.ToUpper()}")
            { }

            internal LanguageNameInfo(IEnumerable<CultureInfo> allCultures, string parentTwoLetterLanuageName,
                string defaultLanguageName)
            {
                // Guards the prefix match below, which would otherwise also accept longer language
                // codes sharing the first letters.
                if (parentTwoLetterLanuageName.Length != 2)
                    throw new ArgumentException(
                        "Argument 'parentTwoLetterLanuageName' must have a length of 2.",
                        nameof(parentTwoLetterLanuageName));

                LanguageNames = GetLanguageNames(allCultures, parentTwoLetterLanuageName);
                DefaultLanguageName = defaultLanguageName;
            }

            public IReadOnlyCollection<string> LanguageNames { get; }
            public string DefaultLanguageName { get; }

            private IReadOnlyCollection<string> GetLanguageNames(IEnumerable<CultureInfo> allCultures,
                string parentTwoLetterLanuageName)
            {
                return
                    allCultures.Where(y => y.Name.StartsWith(parentTwoLetterLanuageName, StringComparison.OrdinalIgnoreCase))
                        .Select(y => y.Name)
                        .ToList()
                        .AsReadOnly();
            }
        }
    }
}

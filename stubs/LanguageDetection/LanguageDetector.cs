// Stand-in for LanguageDetection (the real library is not served): the members 022 calls
// (RandomSeed, AddAllLanguages, Detect). It scores a text against the most common words of each
// language and returns the ISO 639-3 code of the best one, or null when no word is known.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;

namespace LanguageDetection
{
    public class LanguageDetector
    {
        private static readonly Dictionary<string, string[]> Profiles = new Dictionary<string, string[]>
        {
            ["eng"] = "the of and to in is that it for was on are as with be by this have from or not but which an at they you we his her their there been has were".Split(' '),
            ["deu"] = "der die und in den von zu das mit sich des auf für ist im dem nicht ein eine als auch es an werden aus er hat dass sie nach wird bei einer um am sind noch wie einem über so zum".Split(' '),
            ["fra"] = "de la le et les des en un une du est que qui dans pour pas au sur par plus ne se ce il sont avec mais ou elle nous vous leur".Split(' '),
            ["spa"] = "de la que el en y los del se las por un para con no una su al es lo como más pero sus le ya o este ha sí porque esta entre cuando muy".Split(' '),
            ["ita"] = "di e il la che in per un del è non una sono le della si con gli da al come dei nel ma alla anche più questo ha".Split(' '),
            ["nld"] = "de en van het een in is dat op te zijn voor met niet aan er ook als bij door maar om dan uit worden nog wordt".Split(' '),
            ["por"] = "de a o que e do da em um para é com não uma os no se na por mais as dos como mas foi ao ele das tem à seu sua".Split(' '),
        };

        private readonly List<string> _languages = new List<string>();

        /// <summary>Kept for the callers; the word scoring needs no random numbers.</summary>
        public int RandomSeed { get; set; }

        public void AddAllLanguages() => _languages.AddRange(Profiles.Keys.Where(k => !_languages.Contains(k)));

        public string Detect(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            var words = Regex.Matches(text.ToLowerInvariant(), @"\p{L}+").Cast<Match>().Select(m => m.Value).ToList();
            string best = null;
            double bestScore = 0;
            foreach (var language in _languages)
            {
                var common = new HashSet<string>(Profiles[language]);
                double score = words.Count(common.Contains);
                if (score > bestScore) { bestScore = score; best = language; }
            }
            return best;
        }
    }
}

using System;
using System.Linq;
using MELVANIA.Connect;
using MELVANIA.Connect.Searching;
using Xunit;

namespace MELVANIA.Connect.Tests
{
    public class SearchResultCollectionTests
    {
        private static SearchResultCollection Items() => new SearchResultCollection(new ISearchResult[]
        {
            new SearchResult("P6.AKTE", "K3", "alpha case"),
            null,
            new SearchResult("P6.AKTE", "K1", "Beta"),
            new SearchResult("P6.AKTE", "X2", "gamma ALPHA"),
        });

        [Fact]
        public void FilterMatchesKeyOrValueIgnoringCaseAndOrdersByKey()
        {
            var found = Items().Filter("alpha");

            Assert.Equal(new[] { "K3", "X2" }, found.Select(x => x.Id));
            Assert.Equal(new[] { "K1", "K3" }, Items().Filter("k").Select(x => x.Id));
            Assert.False(Items().Contains("delta"));
        }

        [Fact]
        public void OrderByValueSortsByText()
        {
            var items = new SearchResultCollection(new ISearchResult[]
            {
                new SearchResult("C", "1", "b"), new SearchResult("C", "2", "a"), new SearchResult("C", "3", "c")
            });

            Assert.Equal(new[] { "2", "1", "3" }, items.OrderByValue().Select(x => x.Id));
        }
    }

    public class TelteRiaLanguageConverterTests
    {
        [Fact]
        public void SingleCharCodesAndLanguageNamesConvertBothWays()
        {
            var converter = new TelteRiaLanguageConverter();

            Assert.Equal("en-US", converter.ConvertSingleCharLanguageToLanguageName("E"));
            Assert.Equal("de-DE", converter.ConvertSingleCharLanguageToLanguageName("D"));
            Assert.Equal("en-US", converter.ConvertSingleCharLanguageToLanguageName(""));
            Assert.Equal("en-US", converter.ConvertSingleCharLanguageToLanguageName("e"));
            Assert.Throws<ArgumentException>(() => converter.ConvertSingleCharLanguageToLanguageName("DE"));

            Assert.Equal("F", converter.ConvertLanguageNameToSingleCharLanguage("fr-fr"));
            Assert.Equal("D", converter.ConvertLanguageNameToSingleCharLanguage("xx-XX"));
        }
    }
}

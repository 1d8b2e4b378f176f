using System;
using System.Globalization;
using System.Threading;
using Lib03.Fusion;
using Xunit;

namespace Lib03.Tests
{
    public class FusionFunctionsTests
    {
        [Fact]
        public void CryptTextRoundTripsWithTheSameDate()
        {
            var date = new DateTime(2024, 3, 5, 10, 20, 30);
            var coded = FusionFunctions.CryptText("Patent #42", date, true);

            Assert.Equal(20, coded.Length);
            Assert.Matches("^[0-9A-F]+$", coded);
            Assert.NotEqual(coded, FusionFunctions.CryptText("Patent #42", date.AddMinutes(1), true));
            Assert.Equal("Patent #42", FusionFunctions.CryptText(coded, date, false));
        }

        [Fact]
        public void CryptTextDoesNotDependOnTheCulture()
        {
            var culture = Thread.CurrentThread.CurrentCulture;
            try
            {
                Thread.CurrentThread.CurrentCulture = new CultureInfo("de-DE");
                var german = FusionFunctions.CryptText("abc", DateTime.MinValue, true);
                Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture;
                Assert.Equal(german, FusionFunctions.CryptText("abc", DateTime.MinValue, true));
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = culture;
            }
        }
    }
}

using Xunit;

namespace Lib03.Tests
{
    public class IdxServiceTests
    {
        // A search goes to the Windows Indexing Service over OLE DB, which Mono lacks; only the
        // empty search, which asks nothing, runs here.
        [Fact]
        public void DoQueryWithEmptySearchTextAsksNothing()
        {
            Assert.Null(IdxService.DoQuery("", "Help", ""));
        }
    }
}

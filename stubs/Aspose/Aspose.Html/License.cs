// Stand-in for Aspose.HTML's License (the real library is not served): takes what SetLicense is
// given and grants nothing; there is no licence to check.
namespace Aspose.Html
{
    public class License
    {
        public void SetLicense(string licenseName) { }
        public void SetLicense(System.IO.Stream stream) { }
    }
}

/*
 * Loads the library license from an embedded resource before HTML documents are processed.
 */
namespace MELVANIA.Documents.Web.Atlanta
{
	public class License
	{
		public static void SetLicense()
		{
            Aspose.Html.License lic = new Aspose.Html.License();
            lic.SetLicense(@"MELVANIA.Documents.Web.Atlanta.Resources.Aspose.Total.lic");
		}
	}
}

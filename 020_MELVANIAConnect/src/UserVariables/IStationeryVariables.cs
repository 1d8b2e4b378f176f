namespace MELVANIA.Connect.UserVariables
{
	public interface IStationeryVariables
	{
		/// <summary>
		/// Stationery for the first page; OtherStationery covers the remaining pages.
		/// </summary>
		string FirstStationery { get; set; }
		string OtherStationery { get; set; }
		bool IsBackground { get; set; }
	}
}

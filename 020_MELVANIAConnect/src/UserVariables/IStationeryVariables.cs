/*
 * Stationery user variables: first-page and other-page stationery values plus a background flag,
 * with a delete for each value, a full reset and dictionary builders.
 */
namespace MELVANIA.Connect.UserVariables
{
	public interface IStationeryVariables
	{
		string FirstStationery { get; set; }
		string OtherStationery { get; set; }
		bool IsBackground { get; set; }

		System.Collections.Generic.IReadOnlyDictionary<string, string> CreateDictionary(string stationeryFirst, string stationeryOther);
		/// <summary>
		/// Overload that takes an explicit background flag alongside both stationery values.
		/// </summary>
		System.Collections.Generic.IReadOnlyDictionary<string, string> CreateDictionary(string stationeryFirst, string stationeryOther, bool isBackground);
		void DeleteFirstStationery();
		void DeleteOtherStationery();
		void DeleteIsBackground();
		void Reset();
	}
}

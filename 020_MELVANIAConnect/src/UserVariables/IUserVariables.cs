/*
 * Groups the stationery and document import variable sets behind read-only accessors.
 */
namespace MELVANIA.Connect.UserVariables
{
	public interface IUserVariables
	{
		IStationeryVariables StationeryVariables { get; }
		IDocumentImportVariables DocumentImportVariables { get; }
	}
}

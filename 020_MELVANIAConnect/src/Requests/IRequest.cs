/*
 * Request contract that pairs a settable context string with conversion into a DataSet.
 */
using System.Data;

namespace MELVANIA.Connect.Requests
{
	public interface IRequest
	{
		string Context { get; set; }
		DataSet ToDataSet();
	}
}

' Data document returning database structure, test firms, table names, table structures and
' GetBerInfo data as DataSets or DataTables.
Imports Lib02

Public Interface INero
    Inherits IDataDocument

	Function GetDBStructure(Firm As String, TargetContext As String, pkey As String) As DataSet
	Function GetTestfirms() As DataTable
	Function GetAllTableNames() As DataTable
	Function GetTableStructure(tablename As String, targetRowPkey As String) As DataTable
    Function GetBerInfo(context As String, bercolumnname As String) As DataSet
End Interface

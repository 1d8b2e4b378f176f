' Supplies the DOCL main table name and its SCHEMA column name as constants.
Namespace ContextSpecific
Public Class Docl


#Region "Main Table Name"
  Public Const csMainTableName As String = "DOCL"
#End Region

#Region "Main columns"
  Public Const csColSCHEMA As String = "SCHEMA"
#End Region

End Class
End Namespace

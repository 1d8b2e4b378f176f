' Names the SEND table, its main columns and one ST01 subtable column as string constants, so code
' that builds or reads these rows shares one spelling.
Namespace ContextSpecific
Public Class SEND


#Region "Main Table Name"
  Public Const csMainTableName As String = "SEND"

#End Region


#Region "Main columns"
  Public Const csColDATUMSEND As String = "DATUMSEND"
  Public Const csColRICHTUNG As String = "RICHTUNG"

  Public Const csColADRS As String = "ADRS"
  Public Const csColSENDNR As String = "SENDNR"
  Public Const csColVIA As String = "VIA"
  Public Const csColSTATUS As String = "STATUS"
  Public Const csColSTATUSDATUM As String = "STATUSDATUM"
  Public Const csColLEADINGDOC As String = "LEADINGDOC"
#End Region

  Public Class ST01
#Region "Subtable columns"
    ''' <summary>
    ''' The constant is named after DOVEPKEY, but its value is the column name ID.
    ''' </summary>
    Public Const csColDOVEPKEY As String = "ID"
#End Region
  End Class

End Class
End Namespace

Namespace ContextSpecific
''' <summary>
''' Constants for data about CMIS
''' </summary>
Public Class Cmis
#Region "Common CMIS-Table-ColumnNames"
  ''' <summary>
  ''' const or param name of the CMIS context. 
  ''' </summary>
  Public Const csColContext As String = "CONTEXT"

  ''' <summary>
  ''' The name of the column, which contains the <strong>sync direction</strong> for an entry in the configuration
  ''' </summary>
  Public Const csColSynchronizationDirection As String = "SYNCDIRECTION"


  ''' <summary>
  ''' Name of the column that contains the internal fallback type system
  ''' </summary>
  Public Const csColExternalFallbackTypeId As String = "EXTERNALFALLBACKTYPEID"

  ''' <summary>
  ''' Name of the column that contains the xpath-like value selector. 
  ''' </summary>
  Public Const csColExternalTypeIdSelector As String = "EXTERNALTYPEIDSELECTOR"

  ''' <summary>
  ''' Contains constants for CMIS-Configuration Table 1
  ''' </summary>
  Public Class ST01
    ''' <summary>
    ''' Name of the column that contains the Id (PKEY) of the entry in the LFLD-Table that describes this CMIS config entry
    ''' </summary>
    Public Const csColLFldPKey As String = "LFLDKEY"

    ''' <summary>
    ''' Name of the column that contains the listfield parameters of the entry
    ''' </summary>
    Public Const csColLFldParameter As String = "LFLDPARAMS"

    ''' <summary>
    ''' Name of the column that contains the referring cmis property name for the config entry
    ''' </summary>
    Public Const csColCmisPropertyName As String = "CMISPROPERTYNAME"

    ''' <summary>
    ''' Name of the column that contains the column name in which the retrieved value should be stored
    ''' </summary>
    Public Const csColPopulateAs As String = "POPULATEAS"

    ''' <summary>
    ''' Name of the coolumn that contains the cardinality of an cmis property entry
    ''' </summary>
    Public Const csColCardinality As String = "CARDINALITY"

    ''' <summary>
    ''' Name of the column that contains the type of the internal value type
    ''' </summary>
    Public Const csColInternalValueType As String = "INTERNALVALUETYPE"

    ''' <summary>
    ''' Name of the column that contains the type of the external model value
    ''' </summary>
    Public Const csColExternalValueType As String = "EXTERNALVALUETYPE"

    ''' <summary>
    ''' Name of the column that contains the identifier of a specific converter IDENTIFIER in DOMN.ST01 table
    ''' </summary>
    Public Const csColConverterIdentifier As String = "CONVERTERIDENTIFIER"

    ''' <summary>
    ''' Name of the column that contains the indices of a subtable in DOMN.ST01 (a cmis multiproperty)
    ''' </summary>
    Public Const csColSubTableIndices As String = "SUBTABLEINDICES"

    ''' <summary>
    ''' Name of the column that contains the separator char for <c>string</c> to <c>list</c> conversion direction
    ''' </summary>
    Public Const csColSeparator As String = "SEPARATOR"

    ''' <summary>
    ''' Reach these names through Cmis.ST01. Its list field key column is "LFLDKEY", while List.ST01
    ''' and ListAdmin.ST01 use "LFLDPKEY". Copy the constant instead of retyping either name, since
    ''' the two differ by one letter.
    ''' </summary>
    Public Const csColUpdatability As String = "UPDATABILITY"


    ''' <summary>
    ''' Value mapping columns. Each config entry has a string column and a numeric column on the
    ''' internal side, and the same pair on the external side. Qualify these names as Cmis.ST01.c
    ''' when you use them.
    ''' </summary>
    Public Class c
      ''' <summary>
      ''' Name of the column that contains the internal string value of a config entry
      ''' </summary>
      Public Const csColInternalStringValue As String = "INTERNALSTRVALUE"

      ''' <summary>
      ''' Name of the column that contains the internal numeric value (enumeration of external system) of a config entry
      ''' </summary>
      Public Const csColInternalNumValue As String = "INTERNALNUMVALUE"


      ''' <summary>
      ''' Name of the column that contains the external string value of a config entry
      ''' </summary>
      Public Const csColExternalStringValue As String = "EXTERNALSTRVALUE"

      ''' <summary>
      ''' Name of the column that contains the external numeric value (enumeration of external system) of a config entry
      ''' </summary>
      Public Const csColExternalNumValue As String = "EXTERNALNUMVALUE"
    End Class
  End Class
#End Region
End Class
End Namespace

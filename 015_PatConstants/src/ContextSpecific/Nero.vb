Namespace ContextSpecific
Public Class Nero


#Region "ColumnChangesTypes"
  ''' <summary>
  ''' One-letter codes. A value change is "U" and a size change is "S".
  ''' </summary>
  Public Class ColumnChangeType
    'FIELD CHANGE New
    Public Const csFieldChangeNew As String = "N"
    'FIELD CHANGE Delete
    Public Const csFieldChangeDelete As String = "D"
    'FIELD CHANGE Rename
    Public Const csFieldChangeRename As String = "R"
    'FIELD CHANGE Feldegröße wurde geändert
    Public Const csFieldChangeSize As String = "S"
    'FIELD CHANGE Datentyp des Feldes hat geändert 
    Public Const csFieldChangeType As String = "T"
    'FIELD CHANGE Infos der Feldes wurden geändert 
    Public Const csFieldChangeValue As String = "U"
  End Class
#End Region

#Region "TableChanges"
  ''' <summary>
  ''' None is 0, so a default value means no change. AddNew, Change and Delete follow as 1, 2 and 3.
  ''' </summary>
  Public Enum TableChangetype
    None = 0
    AddNew
    Change
    Delete
  End Enum
#End Region

End Class
End Namespace

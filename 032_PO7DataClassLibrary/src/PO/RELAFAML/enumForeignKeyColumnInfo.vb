Namespace PO.RELAFAML
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Three columns valued 0 to 2, and -1 is none.
    ''' </summary>
    [default] = -1
    RELAFAML_CONTEXT
    RELAFAML_LISTPKEY
    RELAFAMLST01_RELAID
End Enum
End Namespace

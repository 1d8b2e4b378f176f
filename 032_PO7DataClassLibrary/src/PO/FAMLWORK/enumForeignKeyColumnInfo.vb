Namespace PO.FAMLWORK
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Three columns, 0 to 2, and -1 marks none.
    ''' </summary>
    [default] = -1
    FAMLWORK_BASEID
    FAMLWORK_RELAFAMLID
    FAMLWORKST01_RELAID
End Enum
End Namespace

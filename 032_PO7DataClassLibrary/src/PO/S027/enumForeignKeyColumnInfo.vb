Namespace PO.S027
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Two columns, 0 and 1, and -1 marks none.
    ''' </summary>
    [default] = -1
    S027_REFCONTEXT
    S027_REFERENCE
End Enum
End Namespace

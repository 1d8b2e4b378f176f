Namespace PO.MCHO
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so 0, and -1 above means no column.
    ''' </summary>
    MCHO_CONTEXT
End Enum
End Namespace

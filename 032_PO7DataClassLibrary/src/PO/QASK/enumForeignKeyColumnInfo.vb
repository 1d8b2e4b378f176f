Namespace PO.QASK
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so 0, and -1 is no column.
    ''' </summary>
    QASK_QESTSUBJ
End Enum
End Namespace

Namespace PO.QESTSUBJ
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, so 0, also an unassigned variable's value.
    ''' </summary>
    QESTSUBJ_CONTEXT
End Enum
End Namespace

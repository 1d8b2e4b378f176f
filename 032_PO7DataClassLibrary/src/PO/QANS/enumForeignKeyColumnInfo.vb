Namespace PO.QANS
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, so 0. QASK has a matching single column.
    ''' </summary>
    QANS_QESTSUBJ
End Enum
End Namespace

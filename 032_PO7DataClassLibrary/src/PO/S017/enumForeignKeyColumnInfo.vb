Namespace PO.S017
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so 0, and -1 stands for no column.
    ''' </summary>
    S017_AEQUIVALENTTO
End Enum
End Namespace

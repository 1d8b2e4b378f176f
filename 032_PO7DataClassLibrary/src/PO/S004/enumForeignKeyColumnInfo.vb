Namespace PO.S004
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, so 0, equal to an unassigned variable's value.
    ''' </summary>
    S004ST02_FEGRUID
End Enum
End Namespace

Namespace PO.S039
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, so 0, also what an unassigned variable holds.
    ''' </summary>
    S039ST01_FEGRUID
End Enum
End Namespace

Namespace PO.RELA
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Five columns, 0 to 4. The left pair is 0 and 1, the right pair 3 and 4.
    ''' </summary>
    [default] = -1
    RELA_LEFTCONTEXT
    RELA_LEFTPKEY
    RELA_RELATION
    RELA_RIGHTCONTEXT
    RELA_RIGHTPKEY
End Enum
End Namespace

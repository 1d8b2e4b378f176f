Namespace PO.ROOM
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ROOM_ADRS
    ROOMST01_LIST
    ROOMST01_REFCONTEXT
    ''' <summary>
    ''' Listed last, so 3, after ROOMST01_REFCONTEXT at 2.
    ''' </summary>
    ROOMST01ST01_REFID
End Enum
End Namespace

Namespace PO.HIST
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    HIST_CREATIONUSERID
    HIST_REFCONTEXT
    HIST_REFID
    HISTST01_CHANGEDUSERID
    HISTST01_FOREIGNHISTST01PKEY
    ''' <summary>
    ''' Listed last, so 5, while HISTST01_CHANGEDUSERID is 3.
    ''' </summary>
    HISTST01ST01_LFLDPKEY
End Enum
End Namespace

Namespace PO.S029
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' S029ST01_LFLDPKEY is 0 and S029ST02_CONTEXT is 1.
    ''' </summary>
    [default] = -1
    S029ST01_LFLDPKEY
    S029ST02_CONTEXT
End Enum
End Namespace

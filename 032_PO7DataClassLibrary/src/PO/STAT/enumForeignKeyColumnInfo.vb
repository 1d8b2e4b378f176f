Namespace PO.STAT
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Five columns valued 0 to 4 in listed order.
    ''' </summary>
    [default] = -1
    STAT_ACTIVITY
    STAT_GALBETO
    STAT_COMBINEWITH
    STATST01_FICONTEXT
    STATST02_LFLDID
End Enum
End Namespace

Namespace PS.LFLD

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. LFLD_LFLD4VALUEDB is 2, and appending after it leaves earlier values unchanged.
    ''' </summary>
    [Default] = -1
    LFLD_DESCLFLDPKEY
    LFLD_FICONTEXT
    LFLD_LFLD4VALUEDB

End Enum

End Namespace

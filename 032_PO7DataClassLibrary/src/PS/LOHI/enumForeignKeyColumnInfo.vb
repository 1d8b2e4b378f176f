Namespace PS.LOHI

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. LOHI_ADRSID, the sole column, is 0, not 1.
    ''' </summary>
    [Default] = -1
    LOHI_ADRSID

End Enum

End Namespace

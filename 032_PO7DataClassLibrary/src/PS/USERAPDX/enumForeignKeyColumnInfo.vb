Namespace PS.USERAPDX

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERAPDX_APDFBER is 0 and USERAPDX_DASB is 1.
    ''' </summary>
    [Default] = -1
    USERAPDX_APDFBER
    USERAPDX_DASB

End Enum

End Namespace

Namespace PS.LIST

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. The four columns take the values 0 through 3.
    ''' </summary>
    [Default] = -1
    LIST_CONTEXT
    LIST_QUICKVIEW
    LISTST01_LFLDPKEY
    LISTST03_LFLDST03

End Enum

End Namespace

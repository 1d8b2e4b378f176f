Namespace PS.USERLIST

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERLIST_LISTPKEY is the one column and has the value 0.
    ''' </summary>
    [Default] = -1
    USERLIST_LISTPKEY

End Enum

End Namespace

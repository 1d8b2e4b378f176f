Namespace PS.QUVI

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. The QUVIADMIN enum repeats these names in this order, so the values match.
    ''' </summary>
    [Default] = -1
    QUVI_CONTEXT
    QUVI_ENDACTIVITY
    QUVI_LISTID
    QUVI_STARTACTIVITY
    QUVIST01_USERCTRL

End Enum

End Namespace

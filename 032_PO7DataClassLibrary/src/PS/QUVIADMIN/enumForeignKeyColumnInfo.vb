Namespace PS.QUVIADMIN

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. It has the same names and values as the QUVI enum, but is a separate type.
    ''' </summary>
    [Default] = -1
    QUVI_CONTEXT
    QUVI_ENDACTIVITY
    QUVI_LISTID
    QUVI_STARTACTIVITY
    QUVIST01_USERCTRL

End Enum

End Namespace

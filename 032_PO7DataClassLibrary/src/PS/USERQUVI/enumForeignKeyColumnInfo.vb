Namespace PS.USERQUVI

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERQUVI_QUVI is 1, between USERQUVI_CONTEXT and USERQUVI_USERID.
    ''' </summary>
    [Default] = -1
    USERQUVI_CONTEXT
    USERQUVI_QUVI
    USERQUVI_USERID

End Enum

End Namespace

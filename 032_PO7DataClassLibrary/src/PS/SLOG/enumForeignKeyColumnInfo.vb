Namespace PS.SLOG

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. SLOG_CONTEXT is 0 and SLOGST01_OBJECTID is 2.
    ''' </summary>
    [Default] = -1
    SLOG_CONTEXT
    SLOGST01_OBJECTCONTEXT
    SLOGST01_OBJECTID

End Enum

End Namespace

Namespace PS.PAIN

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. PAINST01_LINEFEED, the only member after it, equals 0.
    ''' </summary>
    [Default] = -1
    PAINST01_LINEFEED

End Enum

End Namespace

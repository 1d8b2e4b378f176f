Namespace PS.MBAR

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. MBARST01ST01ST01_FUNCTIONICON, the last of five, has the value 4.
    ''' </summary>
    [Default] = -1
    MBAR_CONTEXT
    MBAR_FNCOS
    MBAR_TARGETKEY
    MBARST01ST01ST01_FUNCTION
    MBARST01ST01ST01_FUNCTIONICON

End Enum

End Namespace

Namespace PS.HISTCNTX

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. Members run from 0 to 4, and reordering them changes their values.
    ''' </summary>
    [Default] = -1
    HISTCNTX_CONTEXT
    HISTCNTXST01_LFLD
    HISTCNTXST02_REFCNTXLFLD
    HISTCNTXST02_REFIDLFLD
    HISTCNTXST01ST01_AUTOCOMMENTLFLD

End Enum

End Namespace

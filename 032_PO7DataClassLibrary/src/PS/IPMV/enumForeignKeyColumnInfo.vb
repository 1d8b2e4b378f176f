Namespace PS.IPMV

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. IPMVST01_FILTCONTEXT is 0 and IPMVST03ST01ST01_TABCONTENT is 4.
    ''' </summary>
    [Default] = -1
    IPMVST01_FILTCONTEXT
    IPMVST02_LISTCONTEXT
    IPMVST03_TABCONTEXT
    IPMVST04_CONTEXT
    IPMVST03ST01ST01_TABCONTENT

End Enum

End Namespace

Namespace PS.MNPR

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. MNPRST01_CONTEXT is 0 and MNPRST01ST01_ADRSID is 4.
    ''' </summary>
    [Default] = -1
    MNPRST01_CONTEXT
    MNPRST01_DASBPKEY
    MNPRST01_LISTPKEY
    MNPRST01_QERYPKEY
    MNPRST01ST01_ADRSID

End Enum

End Namespace

Namespace PS.QERY

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. QERY_USERID is 2 and QERYST02_LFLDPKEY is 4.
    ''' </summary>
    [Default] = -1
    QERY_CONTEXT
    QERY_LISTBILD
    QERY_USERID
    QERYST01_FILT
    QERYST02_LFLDPKEY

End Enum

End Namespace

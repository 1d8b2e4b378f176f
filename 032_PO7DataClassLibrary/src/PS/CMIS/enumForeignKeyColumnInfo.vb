Namespace PS.CMIS

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. CMIS_CONTEXT is 0 and CMISST01_LFLDKEY is 2.
    ''' </summary>
    [Default] = -1
    CMIS_CONTEXT
    CMIS_EXTERNALTYPEIDSELECTOR
    CMISST01_LFLDKEY

End Enum

End Namespace

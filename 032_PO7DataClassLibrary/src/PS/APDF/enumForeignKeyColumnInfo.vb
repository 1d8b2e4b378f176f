Namespace PS.APDF

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. Each member after it takes the previous value plus one.
    ''' </summary>
    [Default] = -1
    APDF_APDXCONTEXT
    APDF_BASECONTEXT
    APDF_COREFUNCTION
    APDF_ICON
    APDF_LISTPKEY
    APDF_QERY
    APDFST01_LFLDPKEY

End Enum

End Namespace

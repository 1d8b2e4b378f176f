Namespace PS.STORAGE

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. STOR_LANDOCUMENTS is 0 and STORST01_PROTOCOL is 3.
    ''' </summary>
    [Default] = -1
    STOR_LANDOCUMENTS
    STORST01_DEFAULTLOGINUSER
    STORST01_ID
    STORST01_PROTOCOL

End Enum

End Namespace

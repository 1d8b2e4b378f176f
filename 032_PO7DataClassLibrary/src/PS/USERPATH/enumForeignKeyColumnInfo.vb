Namespace PS.USERPATH

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERPATH_STORAGEID, the fourth member, has the value 3.
    ''' </summary>
    [Default] = -1
    USERPATH_LANCLIENT
    USERPATH_LANDOCUMENT
    USERPATH_PATHBER
    USERPATH_STORAGEID

End Enum

End Namespace

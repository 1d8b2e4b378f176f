Namespace PS.EXECWOFL

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. Members count up from 0, so EXECWOFL_WRAPWOFLID is 3.
    ''' </summary>
    [Default] = -1
    EXECWOFL_GALBETO
    EXECWOFL_ICON
    EXECWOFL_KATEGORIE
    EXECWOFL_WRAPWOFLID

End Enum

End Namespace

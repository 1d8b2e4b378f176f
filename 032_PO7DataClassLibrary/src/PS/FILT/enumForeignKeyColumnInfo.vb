Namespace PS.FILT

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. FILT_FILTCTRL, the only column, has the value 0.
    ''' </summary>
    [Default] = -1
    FILT_FILTCTRL

End Enum

End Namespace

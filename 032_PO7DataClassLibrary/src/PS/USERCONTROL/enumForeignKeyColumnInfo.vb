Namespace PS.USERCONTROL

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERCONTROL_CONTEXT is the single member, with the value 0.
    ''' </summary>
    [Default] = -1
    USERCONTROL_CONTEXT

End Enum

End Namespace

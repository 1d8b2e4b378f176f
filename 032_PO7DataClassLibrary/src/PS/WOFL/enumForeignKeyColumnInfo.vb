Namespace PS.WOFL

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. WOFL_CONTEXT is 0 and WOFLST02ST01_LACTIVITYLIST is 5.
    ''' </summary>
    [Default] = -1
    WOFL_CONTEXT
    WOFLST01_GACTIVITYCONTEXT
    WOFLST01_GACTIVITYLIST
    WOFLST02_TOOLBOXICON
    WOFLST02ST01_LACTIVITYCONTEXT
    WOFLST02ST01_LACTIVITYLIST

End Enum

End Namespace

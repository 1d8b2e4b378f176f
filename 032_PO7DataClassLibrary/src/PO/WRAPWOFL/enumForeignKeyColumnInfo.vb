Namespace PO.WRAPWOFL
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Three columns, 0 to 2, in listed order.
    ''' </summary>
    [default] = -1
    WRAPWOFL_ACTIVITYQUALIFIEDNAME
    WRAPWOFLST01_FICONTEXT
    WRAPWOFLST02_FEGRU
End Enum
End Namespace

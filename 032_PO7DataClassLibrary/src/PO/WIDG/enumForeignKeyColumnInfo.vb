Namespace PO.WIDG
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' WIDG_WIDGETDBQERYCNTX is 0 and WIDGST01_USERPARAMFICNTX is 1.
    ''' </summary>
    [default] = -1
    WIDG_WIDGETDBQERYCNTX
    WIDGST01_USERPARAMFICNTX
End Enum
End Namespace

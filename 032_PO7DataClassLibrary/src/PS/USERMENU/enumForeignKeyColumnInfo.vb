Namespace PS.USERMENU

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERMENU_MENU is 0 and USERMENU_USERID is 1.
    ''' </summary>
    [Default] = -1
    USERMENU_MENU
    USERMENU_USERID

End Enum

End Namespace

Namespace PO.DASB
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, value 0. DASBADMIN uses the same name and value.
    ''' </summary>
    DASBST01_WIDGETID
End Enum
End Namespace

Namespace PO.DASBADMIN
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Same name and value 0 as in the DASB enum, but a separate type.
    ''' </summary>
    DASBST01_WIDGETID
End Enum
End Namespace

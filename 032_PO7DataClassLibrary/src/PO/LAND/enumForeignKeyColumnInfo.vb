Namespace PO.LAND
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' LAND_AFBR is 0 and LAND_ICON is 1.
    ''' </summary>
    [default] = -1
    LAND_AFBR
    LAND_ICON
End Enum
End Namespace

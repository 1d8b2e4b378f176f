Namespace PO.S022
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' S022_AGREEMENT is 0 and S022_LAND is 1.
    ''' </summary>
    [default] = -1
    S022_AGREEMENT
    S022_LAND
End Enum
End Namespace

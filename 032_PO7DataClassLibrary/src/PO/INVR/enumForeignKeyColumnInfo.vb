Namespace PO.INVR
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Five columns valued 0 to 4 in listed order.
    ''' </summary>
    [default] = -1
    INVRST01_ID
    INVRST02_PERSID
    INVRST03_IDVZ
    INVRST04_ANSWERIDBER
    INVRST04_IDMCHO
End Enum
End Namespace

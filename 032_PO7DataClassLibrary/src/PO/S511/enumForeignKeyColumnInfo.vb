Namespace PO.S511
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Five columns valued 0 to 4 in listed order.
    ''' </summary>
    [default] = -1
    S511_LAND
    S511_MERKMAL
    S511_VGAR
    S511ST01_STID1
    S511ST01_STID2
End Enum
End Namespace

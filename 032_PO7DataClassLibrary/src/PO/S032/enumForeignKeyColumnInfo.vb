Namespace PO.S032
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Two columns, 0 and 1, in listed order.
    ''' </summary>
    [default] = -1
    S032ST01_ADRSID
    S032ST01ST01_PERSFNCT
End Enum
End Namespace

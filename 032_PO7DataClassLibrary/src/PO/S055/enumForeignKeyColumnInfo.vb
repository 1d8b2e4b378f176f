Namespace PO.S055
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Six columns, 0 to 5, so S055ST01_ADRSID is 5.
    ''' </summary>
    [default] = -1
    S055_EVENT
    S055_FRSTCNTX
    S055_FRSTID
    S055_STRID
    S055_VNRE
    S055ST01_ADRSID
End Enum
End Namespace

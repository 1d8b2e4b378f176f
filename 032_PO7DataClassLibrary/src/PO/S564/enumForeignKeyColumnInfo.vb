Namespace PO.S564
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Four columns, 0 to 3, so reordering shifts them.
    ''' </summary>
    [default] = -1
    S564_QERYPKEY
    S564_XDOCPATTERN
    S564ST02_CNTXID
    S564ST03_USERPSWDID
End Enum
End Namespace

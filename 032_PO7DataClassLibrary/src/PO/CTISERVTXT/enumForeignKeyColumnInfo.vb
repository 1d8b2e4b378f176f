Namespace PO.CTISERVTXT
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so 0, which is also what an unassigned variable holds.
    ''' </summary>
    CTISERVTXTST01_CATID
End Enum
End Namespace

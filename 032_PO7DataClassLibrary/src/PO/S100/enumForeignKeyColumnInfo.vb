Namespace PO.S100
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, value 0, and -1 above is none.
    ''' </summary>
    S100_ACBER
End Enum
End Namespace

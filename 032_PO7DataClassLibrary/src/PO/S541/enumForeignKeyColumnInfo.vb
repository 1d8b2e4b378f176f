Namespace PO.S541
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so 0, equal to an unassigned variable.
    ''' </summary>
    S541_ADRSID
End Enum
End Namespace

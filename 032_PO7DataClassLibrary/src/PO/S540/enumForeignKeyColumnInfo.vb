Namespace PO.S540
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, so 0. S541 has the same shape.
    ''' </summary>
    S540_ADRSID
End Enum
End Namespace

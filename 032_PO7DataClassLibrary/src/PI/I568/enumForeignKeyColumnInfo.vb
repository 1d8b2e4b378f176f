Namespace PI.I568
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, value 0, the same as an unassigned variable.
    ''' </summary>
    I568_SIMPLECODE
End Enum
End Namespace

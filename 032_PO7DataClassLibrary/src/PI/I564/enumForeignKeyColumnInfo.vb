Namespace PI.I564
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so it takes 0, the value an unassigned variable holds.
    ''' </summary>
    I564ST01_UDID
End Enum
End Namespace

Namespace PI.I567
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' I567_LAND is 0 and I567_SIPMLEKIND is 1.
    ''' </summary>
    [default] = -1
    I567_LAND
    I567_SIPMLEKIND
End Enum
End Namespace

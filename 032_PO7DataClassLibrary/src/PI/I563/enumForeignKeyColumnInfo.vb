Namespace PI.I563
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Values 0, 1 and 2 follow the listed order.
    ''' </summary>
    [default] = -1
    I563_VALALLIGN
    I563_VALFI
    I563_VALTYP
End Enum
End Namespace

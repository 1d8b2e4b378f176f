Namespace PI.I566
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Suffixes and values match the I563 enum, 0 to 2, but the types differ.
    ''' </summary>
    [default] = -1
    I566_VALALLIGN
    I566_VALFI
    I566_VALTYP
End Enum
End Namespace

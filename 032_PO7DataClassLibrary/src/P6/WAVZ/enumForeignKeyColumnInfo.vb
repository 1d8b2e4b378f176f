Namespace P6.WAVZ
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Columns take 0 to 2 in the order listed, and -1 is none.
    ''' </summary>
    [default] = -1
    WAVZ_LAND
    WAVZ_SPRACHE
    WAVZ_UZ
End Enum
End Namespace

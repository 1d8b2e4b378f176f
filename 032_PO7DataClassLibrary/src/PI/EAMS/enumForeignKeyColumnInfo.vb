Namespace PI.EAMS
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Only three columns, valued 0 to 2, and -1 means none.
    ''' </summary>
    [default] = -1
    EAMSST01_TXTID
    EAMSST02_COMBOBOXDEF
    EAMSST02_COMBOVARFIELD
End Enum
End Namespace

Namespace PI.PIKBOPER
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Two columns, 0 and 1, and -1 marks none.
    ''' </summary>
    [default] = -1
    PIKBOPER_LFLD
    PIKBOPER_VALUECONTEXT
End Enum
End Namespace

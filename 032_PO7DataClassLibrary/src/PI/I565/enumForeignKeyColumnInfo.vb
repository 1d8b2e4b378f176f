Namespace PI.I565
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Two columns, 0 and 1, and -1 stands for none.
    ''' </summary>
    [default] = -1
    I565ST01_BIBLID
    I565ST01ST01_ID
End Enum
End Namespace

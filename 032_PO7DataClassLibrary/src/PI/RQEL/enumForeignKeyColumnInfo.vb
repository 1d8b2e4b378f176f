Namespace PI.RQEL
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Columns take 0 to 5 in listed order.
    ''' </summary>
    [default] = -1
    RQEL_CANAKEY
    RQEL_CUBEKEY
    RQEL_RECOID
    RQEL_STPJKEY
    RQELST01_COMBOBOXDEF
    RQELST01_COMBOVARFIELD
End Enum
End Namespace

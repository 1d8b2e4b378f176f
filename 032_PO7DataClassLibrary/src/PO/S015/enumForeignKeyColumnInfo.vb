Namespace PO.S015
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Four columns valued 0 to 3 in listed order.
    ''' </summary>
    [default] = -1
    S015_ADRSMASK
    S015_CAS02RELAPKEY
    S015_NGENQMODE
    S015ST01_RELAPKEY
End Enum
End Namespace

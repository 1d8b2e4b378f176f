Namespace PI.CANA
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Members count from 0, so CANAST04_RECOID is 6.
    ''' </summary>
    [default] = -1
    CANA_EAMSID
    CANA_STPJID
    CANAST01_CUBEID
    CANAST02_TXTID
    CANAST03_COMBOBOXDEF
    CANAST03_COMBOVARFIELD
    CANAST04_RECOID
End Enum
End Namespace

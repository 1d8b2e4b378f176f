Namespace PI.PJEV
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    PJEV_PRJID
    PJEVST01_EAMSID
    PJEVST02_TXTID
    PJEVST03_ADRSFUNCTION
    PJEVST03_ADRSID
    ''' <summary>
    ''' Placed last, so 5, though its name extends PJEVST01_EAMSID at 1.
    ''' </summary>
    PJEVST01ST01_CUBEID
End Enum
End Namespace

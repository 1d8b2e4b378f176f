Namespace PI.STPJ
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Five columns, 0 to 4, and -1 stands for none.
    ''' </summary>
    [default] = -1
    STPJST01_ADRSFUNCTION
    STPJST01_ADRSID
    STPJST02_TXTID
    STPJST03_COMBOBOXDEF
    STPJST03_COMBOVARFIELD
End Enum
End Namespace

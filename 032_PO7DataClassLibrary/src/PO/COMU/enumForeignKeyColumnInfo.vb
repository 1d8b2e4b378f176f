Namespace PO.COMU
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Eight columns valued 0 to 7 in listed order.
    ''' </summary>
    [default] = -1
    COMU_BASEID
    COMU_SENDER
    COMU_STATUS
    COMUST01_ADDRESSEE
    COMUST02_REFCONTEXT
    COMUST02_REFID
    COMUST04_COMBOBOXDEF
    COMUST04_COMBOVARFIELD
End Enum
End Namespace

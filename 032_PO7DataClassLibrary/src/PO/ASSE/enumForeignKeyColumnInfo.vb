' Numbers the ASSE foreign key columns, counting up from 0 after [default] at -1.
Namespace PO.ASSE
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ASSE_BIBLLETTER
    ASSE_CONTEXT
    ASSE_FOREIGNPKEY
    ASSE_STATUS
    ASSEST01_ADRSFUNCTION
    ASSEST01_ADRSID
    ASSEST02_CLASSIFICATION_ID
    ASSEST03_COMBOBOXDEF
    ASSEST03_COMBOVARFIELD
    ASSEST04_TXTID
    ASSEST05_SIGNADRSFUNCTION
    ASSEST05_SIGNADRSID
    ''' <summary>
    ''' Value 12, placed after the single-level ASSEST members.
    ''' </summary>
    ASSEST02ST01_CLASS_BER
End Enum
End Namespace

Namespace PI.RECO
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    RECO_BIBLIMPPKEY
    RECOST01_CLASSIFICATION_ID
    RECOST02_TXTID
    RECOST03_COMBOBOXDEF
    RECOST03_COMBOVARFIELD
    ''' <summary>
    ''' Listed last, so 5, while RECOST01_CLASSIFICATION_ID is 1.
    ''' </summary>
    RECOST01ST01_CLASS_BER
End Enum
End Namespace

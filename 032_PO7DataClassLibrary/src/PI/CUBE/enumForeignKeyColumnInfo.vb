Namespace PI.CUBE
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Columns take 0 to 4, and -1 marks no column.
    ''' </summary>
    [default] = -1
    CUBEST01_TXTID
    CUBEST02_COMBOBOXDEF
    CUBEST02_COMBOVARFIELD
    CUBEST03_CLASSIFICATION_ID
    CUBEST03ST01_CLASS_BER
End Enum
End Namespace

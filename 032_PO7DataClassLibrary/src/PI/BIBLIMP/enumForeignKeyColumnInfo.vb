' Numbers the BIBLIMP foreign key columns, grouped by the prefix before the underscore; [default]
' is -1.
Namespace PI.BIBLIMP
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    BIBLIMPO_BIBLPATTERN
    BIBLIMPO_FAMLQERY
    BIBLIMPO_UPDATEQERY
    BIBLIMPOST01_ADRSFUNCTION
    BIBLIMPOST01_ADRSID
    BIBLIMPOST02_GROUPID
    BIBLIMPOST02_GROUPVAL
    BIBLIMPOST03_CLASSIFICATION_BER
    BIBLIMPOST03_CLASSIFICATION_ID
    BIBLIMPOST04_TXTID
    BIBLIMPOST05_COMBOBOXDEF
    BIBLIMPOST05_COMBOVARFIELD
    BIBLIMPOST06_WRAPWOFLID
    BIBLIMPOST07_REFCONTEXT
    ''' <summary>
    ''' Last member, value 14; adding new members here leaves the earlier values unchanged.
    ''' </summary>
    BIBLIMPOST07_REFID
End Enum
End Namespace

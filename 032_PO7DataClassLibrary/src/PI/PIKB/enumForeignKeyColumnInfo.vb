Namespace PI.PIKB
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Eight columns run 0 to 7, so reordering changes their numbers.
    ''' </summary>
    [default] = -1
    PIKB_QERY
    PIKB_SUBJECT
    PIKBST01_OPERAND1
    PIKBST01_OPERAND2DESC
    PIKBST02_KOMUADRSID
    PIKBST02_KOMUPATTERN
    PIKBST02_KOMUTYPE
    PIKBST02_MESSAGE
End Enum
End Namespace

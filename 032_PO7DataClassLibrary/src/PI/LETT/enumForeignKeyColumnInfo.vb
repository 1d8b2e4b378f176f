Namespace PI.LETT
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    LETT_FAMILYID
    LETTST01_TITID
    LETTST02_CLASSID
    LETTST03_PERSID
    ''' <summary>
    ''' Fifth member, so its value is 4 despite the ST05 in its name.
    ''' </summary>
    LETTST05_CITID
End Enum
End Namespace

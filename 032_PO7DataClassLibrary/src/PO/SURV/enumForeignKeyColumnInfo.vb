Namespace PO.SURV
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    SURV_EDITOR
    SURV_SUBJECT
    SURVST01_QESTID
    SURVST01_QUESTION
    SURVST02_TEXTID
    SURVST03_REFCONTEXT
    SURVST03_REFID
    SURVST04_TEXTQESTID
    SURVST04_TEXTQUESTION
    ''' <summary>
    ''' Last of ten, so 9, while SURVST01_QESTID is 2.
    ''' </summary>
    SURVST01ST01_ANSWER
End Enum
End Namespace

Namespace PO.QEST
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Three columns valued 0 to 2 in listed order.
    ''' </summary>
    [default] = -1
    QEST_QUESTION
    QEST_SUBJECT
    QESTST01_ANSWER
End Enum
End Namespace

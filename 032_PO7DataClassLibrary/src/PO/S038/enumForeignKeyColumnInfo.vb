Namespace PO.S038
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Two columns valued 0 and 1, and -1 means none.
    ''' </summary>
    [default] = -1
    S038_FICONTEXT
    S038_OPERANDTYPE
End Enum
End Namespace

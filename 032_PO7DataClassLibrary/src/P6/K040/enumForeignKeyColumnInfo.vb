Option Explicit On
Option Strict On

Namespace P6.K040
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K040_GUELTIGFUER is 0, the first value after -1.
    ''' </summary>
    [default] = -1
    K040_GUELTIGFUER
End Enum
End Namespace

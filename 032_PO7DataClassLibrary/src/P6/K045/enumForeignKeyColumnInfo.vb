Option Explicit On
Option Strict On

Namespace P6.K045
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K045_BERGRU is 0 and K045_VERLLND is 1.
    ''' </summary>
    [default] = -1
    K045_BERGRU
    K045_VERLLND
End Enum
End Namespace

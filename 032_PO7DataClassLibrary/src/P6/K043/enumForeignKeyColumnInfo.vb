Option Explicit On
Option Strict On

Namespace P6.K043
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K043_VERWENVG11 is 0, the first value after -1.
    ''' </summary>
    [default] = -1
    K043_VERWENVG11
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.POEG
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' POEG_CONTEXT is 0 and POEG_UZ is 1.
    ''' </summary>
    [default] = -1
    POEG_CONTEXT
    POEG_UZ
End Enum
End Namespace

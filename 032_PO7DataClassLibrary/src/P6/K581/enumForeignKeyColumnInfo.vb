Option Explicit On
Option Strict On

Namespace P6.K581
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column K581_RELATEDDATASEG is 0.
    ''' </summary>
    [default] = -1
    K581_RELATEDDATASEG
End Enum
End Namespace

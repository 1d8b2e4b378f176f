Option Explicit On
Option Strict On

Namespace P6.K055
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column K055_UZ is 0.
    ''' </summary>
    [default] = -1
    K055_UZ
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.K567
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column K567ST01_ZUORD is 0.
    ''' </summary>
    [default] = -1
    K567ST01_ZUORD
End Enum
End Namespace

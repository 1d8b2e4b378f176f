Option Explicit On
Option Strict On

Namespace P6.K012
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column K012_DOMEART gets the value 0.
    ''' </summary>
    [default] = -1
    K012_DOMEART
End Enum
End Namespace

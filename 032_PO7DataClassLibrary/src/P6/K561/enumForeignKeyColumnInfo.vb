Option Explicit On
Option Strict On

Namespace P6.K561
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column K561_CONTEXT is 0.
    ''' </summary>
    [default] = -1
    K561_CONTEXT
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.POAG
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column POAG_UZ is 0.
    ''' </summary>
    [default] = -1
    POAG_UZ
End Enum
End Namespace

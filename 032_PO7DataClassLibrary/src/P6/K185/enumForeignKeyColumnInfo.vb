Option Explicit On
Option Strict On

Namespace P6.K185
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K185_KOSTNR is 0 and K185_LAND is 1.
    ''' </summary>
    [default] = -1
    K185_KOSTNR
    K185_LAND
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.K174
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K174_EWSTAFFEL is 0, the first value after -1.
    ''' </summary>
    [default] = -1
    K174_EWSTAFFEL
End Enum
End Namespace

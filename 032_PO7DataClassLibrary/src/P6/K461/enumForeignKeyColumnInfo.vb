Option Explicit On
Option Strict On

Namespace P6.K461
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K461_PERSAP is 0 and K461_PERSID is 1.
    ''' </summary>
    [default] = -1
    K461_PERSAP
    K461_PERSID
End Enum
End Namespace

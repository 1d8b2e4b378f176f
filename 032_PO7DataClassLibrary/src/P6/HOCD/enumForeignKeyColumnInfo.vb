Option Explicit On
Option Strict On

Namespace P6.HOCD
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' This is the only column, so HOCDST01_ID is 0.
    ''' </summary>
    [default] = -1
    HOCDST01_ID
End Enum
End Namespace

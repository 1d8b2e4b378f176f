Option Explicit On
Option Strict On

Namespace P6.K564
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The three members take 0, 1 and 2 in the order shown.
    ''' </summary>
    [default] = -1
    K564_FSSPEZI
    K564_FSSPEZIQERY
    K564_MASKE
End Enum
End Namespace

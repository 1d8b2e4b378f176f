Option Explicit On
Option Strict On

Namespace P6.K565
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K565_MASKE is 0, K565_TXVWVERZ is 1 and K565_USRID is 2.
    ''' </summary>
    [default] = -1
    K565_MASKE
    K565_TXVWVERZ
    K565_USRID
End Enum
End Namespace

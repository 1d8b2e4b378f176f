Option Explicit On
Option Strict On

Namespace P6.PRDK
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' PRDK_UZBER is 0 and PRDK_VIELZWIDBER is 1.
    ''' </summary>
    [default] = -1
    PRDK_UZBER
    PRDK_VIELZWIDBER
End Enum
End Namespace

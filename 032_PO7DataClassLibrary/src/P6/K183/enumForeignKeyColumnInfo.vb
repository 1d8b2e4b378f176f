Option Explicit On
Option Strict On

Namespace P6.K183
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K183_PARENTPKEY is 0, the first value after -1.
    ''' </summary>
    [default] = -1
    K183_PARENTPKEY
End Enum
End Namespace

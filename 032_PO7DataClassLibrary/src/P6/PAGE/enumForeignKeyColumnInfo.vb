Option Explicit On
Option Strict On

Namespace P6.PAGE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The other lists that share these two names keep this order, which gives equal values.
    ''' </summary>
    [default] = -1
    PAGE_TAXANLASSBER
    PAGE_WSL
End Enum
End Namespace

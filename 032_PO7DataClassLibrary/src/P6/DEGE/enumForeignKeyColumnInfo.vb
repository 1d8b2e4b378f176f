Option Explicit On
Option Strict On

Namespace P6.DEGE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' These members match PAGE's in name and order; PAGE_TAXANLASSBER is 0 here as there.
    ''' </summary>
    [default] = -1
    PAGE_TAXANLASSBER
    PAGE_WSL
End Enum
End Namespace

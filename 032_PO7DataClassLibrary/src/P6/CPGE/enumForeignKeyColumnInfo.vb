Option Explicit On
Option Strict On

Namespace P6.CPGE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' These members match PAGE's in name and order, so values agree while neither list is
    ''' reordered: PAGE_WSL is 1.
    ''' </summary>
    [default] = -1
    PAGE_TAXANLASSBER
    PAGE_WSL
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.LL2T
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' LL2T_LLAKTENTYP is 0 and LL2T_LLPLMTYP is 1.
    ''' </summary>
    [default] = -1
    LL2T_LLAKTENTYP
    LL2T_LLPLMTYP
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.LLIN
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' LLIN_INSTITUTID is 0 and LLIN_LLPLMTYP is 1.
    ''' </summary>
    [default] = -1
    LLIN_INSTITUTID
    LLIN_LLPLMTYP
End Enum
End Namespace

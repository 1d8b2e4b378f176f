Option Explicit On
Option Strict On

Namespace P6.EFAB
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Positions give the values: EFAB_KOSTENSTELLE is 0 and EFAB_VERGERFBER is 6.
    ''' </summary>
    [default] = -1
    EFAB_KOSTENSTELLE
    EFAB_MANUIDBER
    EFAB_UMSPRODBER
    EFAB_UZKOMPLEX
    EFAB_UZSRPOS
    EFAB_VERGARTBER
    EFAB_VERGERFBER
End Enum
End Namespace

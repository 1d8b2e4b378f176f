Option Explicit On
Option Strict On

Namespace P6.LLAB
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' LLAB_FELDDEF is 0 and LLAB_LLAKTENTYP is 1.
    ''' </summary>
    [default] = -1
    LLAB_FELDDEF
    LLAB_LLAKTENTYP
End Enum
End Namespace

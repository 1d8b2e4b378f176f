Option Explicit On
Option Strict On

Namespace P6.DOKU
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' -1 stands for no column, so DOKU_SACHGEB is 0 and DOKU_UIDBEA is 1.
    ''' </summary>
    [default] = -1
    DOKU_SACHGEB
    DOKU_UIDBEA
End Enum
End Namespace

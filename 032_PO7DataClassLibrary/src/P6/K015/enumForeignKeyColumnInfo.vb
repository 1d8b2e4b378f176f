Option Explicit On
Option Strict On

Namespace P6.K015
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K015_ADRSFKT is 0 and K015_BEREICH is 1.
    ''' </summary>
    [default] = -1
    K015_ADRSFKT
    K015_BEREICH
End Enum
End Namespace

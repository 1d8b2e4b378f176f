Option Explicit On
Option Strict On

Namespace P6.KAFF
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' KAFF_PRGERL is 0 and KAFF_UIDERL is 1.
    ''' </summary>
    [default] = -1
    KAFF_PRGERL
    KAFF_UIDERL
End Enum
End Namespace

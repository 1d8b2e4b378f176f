Option Explicit On
Option Strict On

Namespace P6.KOVE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The single column KOVE_KSTNRBER is 0.
    ''' </summary>
    [default] = -1
    KOVE_KSTNRBER
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.K011
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K011ST01_VST1 is 0 and K011ST01_VST2 is 1.
    ''' </summary>
    [default] = -1
    K011ST01_VST1
    K011ST01_VST2
End Enum
End Namespace

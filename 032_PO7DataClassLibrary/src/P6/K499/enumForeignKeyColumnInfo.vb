Option Explicit On
Option Strict On

Namespace P6.K499
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K499_LDSLBER is 0 and K499_VG02BER is 1.
    ''' </summary>
    [default] = -1
    K499_LDSLBER
    K499_VG02BER
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.SEND
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' SEND_ADRS is 0 and SENDST01_ID is 7, following the listed order.
    ''' </summary>
    [default] = -1
    SEND_ADRS
    SEND_LEADINGDOC
    SEND_PARENT
    SEND_RICHTUNG
    SEND_STATUS
    SEND_VIA
    SENDST01_GROUPID
    SENDST01_ID
End Enum
End Namespace

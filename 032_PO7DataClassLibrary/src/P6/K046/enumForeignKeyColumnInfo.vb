Option Explicit On
Option Strict On

Namespace P6.K046
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The values run 0 to 13 down the list. Inserting a member shifts all that follow.
    ''' </summary>
    [default] = -1
    K046_AMTAZID
    K046_BEAZUOEL01
    K046_BEAZUOEL02
    K046_BEAZUOEL03
    K046_BEAZUOEL04
    K046_FRINST
    K046_KATEG
    K046_NAMIZID1
    K046_NAMIZID2
    K046_NAMIZID3
    K046_TXID
    K046_WOFLID
    K046_ZTDIFFEINH
    ''' <summary>
    ''' This member is 13.
    ''' </summary>
    K046ST01_BEAROLLENID
End Enum
End Namespace

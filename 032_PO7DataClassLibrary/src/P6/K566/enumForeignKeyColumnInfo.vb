Option Explicit On
Option Strict On

Namespace P6.K566
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Position sets the value: K566_AREA is 0 and K566_WOFLID is 7.
    ''' </summary>
    [default] = -1
    K566_AREA
    K566_CATEGORY
    K566_DOVEID
    K566_DOVEMASK
    K566_POSBER
    K566_STATUS
    K566_T20IDBER
    K566_WOFLID
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.K067
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' K067_ADRSID is 0 and K067_REINPKEY is 6, by position.
    ''' </summary>
    [default] = -1
    K067_ADRSID
    K067_AMTLVOLLMBER
    K067_FREIDEFBER
    K067_FUNKTION
    K067_KSTNR
    K067_RANGKE
    K067_REINPKEY
End Enum
End Namespace

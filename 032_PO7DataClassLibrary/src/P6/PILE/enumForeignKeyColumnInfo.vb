Option Explicit On
Option Strict On

Namespace P6.PILE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' PILEST01_K496ID is 0, PILEST02_K067ID is 1 and PILEST03_MAPOE is 2.
    ''' </summary>
    [default] = -1
    PILEST01_K496ID
    PILEST02_K067ID
    PILEST03_MAPOE
End Enum
End Namespace

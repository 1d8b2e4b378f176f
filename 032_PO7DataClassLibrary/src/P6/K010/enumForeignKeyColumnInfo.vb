Option Explicit On
Option Strict On

Namespace P6.K010
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' -1 is outside the column range. K010_SPRSLK009 takes the value 0.
    ''' </summary>
    [default] = -1
    K010_SPRSLK009
End Enum
End Namespace

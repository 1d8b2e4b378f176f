Option Explicit On
Option Strict On

Namespace P6.K070
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The nine columns are numbered 0 to 8 in the listed order. New members go below to keep
    ''' existing numbers.
    ''' </summary>
    [default] = -1
    K070_AMTAZ
    K070_AZUOSLLAND1
    K070_AZUOSLLAND2
    K070_AZUOSLLAND3
    K070_AZUOSLVGARTBER
    K070_BLAND
    K070_LANDSLDTAUSBER
    K070_LANDSLDTBER
    K070_LANDSLINFOBER
End Enum
End Namespace

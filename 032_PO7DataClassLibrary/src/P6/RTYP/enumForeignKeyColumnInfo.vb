Option Explicit On
Option Strict On

Namespace P6.RTYP
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' RTYP_AUFBREGSL is 0 and RTYP_RGSTATUS is 5, by position.
    ''' </summary>
    [default] = -1
    RTYP_AUFBREGSL
    RTYP_BSTEXT
    RTYP_BSTEXTNACH
    RTYP_BSTEXTRGKO
    RTYP_FORMBRIEF
    RTYP_RGSTATUS
End Enum
End Namespace

' Enumerates the foreign-key column identifiers under the PSTY namespace, though every member
' after [default] carries the ADRS prefix rather than PSTY.
Option Explicit On
Option Strict On

Namespace P6.PSTY
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ADRS_ANMNRIDBER
    ADRS_ANSPGRANSAUFBBER
    ADRS_ANSVOR
    ADRS_ARTKENNZANZIDBER
    ADRS_ARTKENNZANZUAKTEIDBER
    ADRS_BABREDE
    ADRS_BANREDE
    ADRS_BMERKIDBER
    ADRS_BULA
    ADRS_CMERKDTIDBER
    ADRS_CMERKIDBER
    ADRS_DEBITORGR
    ADRS_GESCHLECHT
    ADRS_GRUPPEIDBER
    ADRS_KREWBERGRUNDNB
    ADRS_LANDSL
    ADRS_NUMERUS
    ADRS_P13ADRSNRBER
    ADRS_P13SECIDBER
    ADRS_P22ADRSBER
    ADRS_P23BABREDEBER
    ADRS_P23BANREDEBER
    ADRS_PERSART
    ADRS_POSTARTIDBER
    ADRS_SATZTYP
    ADRS_SPRSL
    ADRS_STATUS
    ADRS_UIDBEABER
    ADRS_VARFLDIDBER
    ADRS_VARIANTE
    ADRS_VERBANDBER
    ADRS_VIELZWIDBER
    ADRS_VIELZWMULTIIDBER
    ADRS_VOLLMIDBER
    ''' <summary>
    ''' Members with an ST prefix follow the plain ones, and this one takes value 34 of the 0 to 38
    ''' range.
    ''' </summary>
    ADRSST01_ID
    ADRSST03_ID_ADRS
    ADRSST03_ID_LAND
    ADRSST03_ID_VGAR
    ''' <summary>
    ''' Highest value, 38.
    ''' </summary>
    ADRSST04_MUFUID
End Enum
End Namespace

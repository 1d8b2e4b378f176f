Option Explicit On
Option Strict On

Namespace P6.LKOS
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The seventeen members take 0 to 16 by position. A member added above the end shifts every
    ''' later number.
    ''' </summary>
    [default] = -1
    LKOS_ADRSNR
    LKOS_BEZDATSEG
    LKOS_GEBONR
    LKOS_GRUID
    LKOS_PROJECT
    LKOS_UZ
    LKOS_ZTRGICD
    LKOSST01_BEARBEITER
    LKOSST01_BEARBEITERGRUPPE
    LKOSST02_ABRCODE
    LKOSST02_BEAGRU
    LKOSST02_FREMDWSL
    LKOSST02_IDCODE
    LKOSST02_KNDAKTIVCD
    LKOSST02_KNDCODE
    LKOSST02_SECID
    ''' <summary>
    ''' This last member is 16.
    ''' </summary>
    LKOSST02_UIDBEA
End Enum
End Namespace

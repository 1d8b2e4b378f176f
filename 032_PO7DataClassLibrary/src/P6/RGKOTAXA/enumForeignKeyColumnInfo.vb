' Carries the same 24 members, names and values as the RGKO enum, so a change to one list needs
' the same change here to keep the two aligned.
Option Explicit On
Option Strict On

Namespace P6.RGKOTAXA
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    RGKO_ADRSAP
    RGKO_ADRSNR
    RGKO_AUFBREGSL
    RGKO_BERSL
    RGKO_BEZFAKTNR
    RGKO_BUTYP
    RGKO_CONTEXT
    RGKO_EMPFLANDSL
    RGKO_MWSTSL
    RGKO_RGTYP
    RGKO_SEKTIONBER
    RGKO_SPRSL
    RGKO_SRECNR
    RGKO_STANDORT
    RGKO_STATUS
    RGKO_TAXKY
    RGKO_UIDBEABER
    RGKO_UZ
    RGKO_VARFLDIDBER
    RGKO_VGART
    RGKO_VORAUSZHLMWSTSL
    RGKO_ZIELLANDSL
    RGKO_ZTABRFRMBR
    RGKOST01_ID
End Enum
End Namespace

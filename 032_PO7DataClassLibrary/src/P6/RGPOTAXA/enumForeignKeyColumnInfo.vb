Option Explicit On
Option Strict On

Namespace P6.RGPOTAXA
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' These members match RGPO's, name and order alike. RGPO_GEBONR is 0 and RGPOST02_UIDBEA is 12
    ''' in both.
    ''' </summary>
    [default] = -1
    RGPO_GEBONR
    RGPO_GRUID
    RGPO_MAGEKY
    RGPOST01_ID
    RGPOST02_ABRCODE
    RGPOST02_BEAGRU
    RGPOST02_BTRCODE
    RGPOST02_FREMDWSL
    RGPOST02_IDCODE
    RGPOST02_KNDAKTIVCD
    RGPOST02_KNDCODE
    RGPOST02_SECID
    RGPOST02_UIDBEA
End Enum
End Namespace

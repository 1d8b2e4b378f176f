Option Explicit On
Option Strict On

Namespace P6.RGPO
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The thirteen members are 0 to 12 in the order shown. A reorder changes their values.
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
    ''' <summary>
    ''' This last member is 12.
    ''' </summary>
    RGPOST02_UIDBEA
End Enum
End Namespace

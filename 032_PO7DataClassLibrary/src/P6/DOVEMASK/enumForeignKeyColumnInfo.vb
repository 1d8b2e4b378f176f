' Repeats the DOVE member list under its own namespace, so names and values match DOVE's. The two
' types stay distinct and need an explicit conversion under Option Strict.
Option Explicit On
Option Strict On

Namespace P6.DOVEMASK
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' ToString on this member yields default, because the brackets only escape the keyword.
    ''' </summary>
    [default] = -1
    DOVE_BDMERKDTIDBER
    DOVE_BDMERKIDBER
    DOVE_BDMERKPERSIDBER
    DOVE_BELEGART
    DOVE_BEREICH
    DOVE_BESCHRIDBER
    DOVE_DOMEART
    DOVE_EMADESCRIPTIVEFILENAMEBER
    DOVE_KATEG
    DOVE_MAPABZ
    DOVE_MAPABZOE
    DOVE_MAPCLOSE
    DOVE_MAPCLOSEOE
    DOVE_MAPEMPF
    DOVE_MAPEMPFOE
    DOVE_MAPFREI
    DOVE_MAPFREIOE
    DOVE_MAPGES
    DOVE_MAPOWNER
    DOVE_MAPOWNEROE
    DOVE_MAPSEND
    DOVE_MAPSENDOE
    DOVE_MAPSTAP
    DOVE_MAPVORB
    DOVE_MAPVORBOE
    DOVE_MAPZRK
    DOVE_MAPZRKOE
    DOVE_SPRSL
    DOVE_STATUS
    DOVE_STORELOC
    DOVE_TAXFSID
    DOVE_VERFSTAND
    DOVE_VERZID
    DOVE_VIELZWIDBER
    DOVE_WOFLID
    DOVEST01_ID
    DOVEST02_DOVEID
End Enum
End Namespace

' Lists the foreign-key column identifiers for DOVE as Integer enum members. [default] is -1, and
' the rest count up from 0 in declaration order.
Option Explicit On
Option Strict On

Namespace P6.DOVE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    DOVE_BDMERKDTIDBER
    DOVE_BDMERKIDBER
    DOVE_BDMERKPERSIDBER
    ''' <summary>
    ''' With implicit numbering this member is 3, so inserting a member above it renumbers every
    ''' later one.
    ''' </summary>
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
    ''' <summary>
    ''' Last member, value 36.
    ''' </summary>
    DOVEST02_DOVEID
End Enum
End Namespace

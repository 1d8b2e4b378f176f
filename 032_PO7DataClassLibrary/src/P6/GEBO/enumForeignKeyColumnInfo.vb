' Enumerates the foreign-key column identifiers for GEBO, numbered from 0 after the -1 [default]
' member.
Option Explicit On
Option Strict On

Namespace P6.GEBO
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    GEBO_ABRCDEL
    GEBO_BEARBEITER
    GEBO_BEREICHSTR
    GEBO_BETRCDEL
    GEBO_CDZUOADRSNRBER
    GEBO_CDZUOAKTIVBER
    GEBO_CDZUOAMTBER
    GEBO_CDZUOFKTBER
    GEBO_CDZUOHONBER
    GEBO_CDZUOP14IDBER
    GEBO_CDZUOVGARTBER
    GEBO_FAKTEL
    GEBO_GEBOVGARTSTR
    GEBO_GEMID
    GEBO_HGRU
    GEBO_ICDEL
    GEBO_KNDAKTIVCDBER
    GEBO_KNDCODEBER
    GEBO_LANDSLSTR
    GEBO_SECIDEL
    GEBO_SORTKY
    GEBO_SORTNRBER
    GEBO_TAXANLEL
    GEBO_TXTAUFBRG
    ''' <summary>
    ''' Non-ASCII letters here and below are legal in Visual Basic identifiers, but the file must be
    ''' saved in an encoding that keeps them.
    ''' </summary>
    GEBO_ÜBERWBEZAUF
    GEBO_UGRU
    GEBO_UIDBEABER
    GEBO_VERZID
    GEBO_WÄHREL
    GEBO_ZTRGICD
End Enum
End Namespace

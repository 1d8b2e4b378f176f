Option Explicit On
Option Strict On

Namespace P6.FRST
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The values run from 0 to 17 in declaration order. Adding a member anywhere above the end
    ''' shifts the ones after it.
    ''' </summary>
    [default] = -1
    FRST_AMTAZID
    FRST_ANLASS
    FRST_BEZPRSID
    FRST_BEZPRSNR
    FRST_C01FELD
    FRST_C01FELD2
    FRST_EMPFNAMEPOSTID
    FRST_EMPFNAMEPOSTNR
    FRST_ETID
    FRST_FRINST
    FRST_GEGID
    FRST_GEGNR
    FRST_HINWEIS
    FRST_TERSTA
    FRST_TERTYP
    FRST_UZ
    FRSTST02_BEAROLLENID
    ''' <summary>
    ''' This last member is 17.
    ''' </summary>
    FRSTST02_K067ID
End Enum
End Namespace

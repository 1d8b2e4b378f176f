Option Explicit On
Option Strict On

Namespace P6.SREC
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' SREC_ADRSNR is 0 and SREC_STANDORT is 5, by position.
    ''' </summary>
    [default] = -1
    SREC_ADRSNR
    SREC_AKFAMSL
    SREC_BUTYPBER
    SREC_FORMBRIEF
    SREC_P14GRUID
    SREC_STANDORT
End Enum
End Namespace

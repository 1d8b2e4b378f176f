Option Explicit On
Option Strict On

Namespace P6.SKTO
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The thirteen columns are numbered 0 to 12 in declaration order. Inserting a column renumbers
    ''' all that follow.
    ''' </summary>
    [default] = -1
    SKTO_ASLHAB
    SKTO_ASLSOL
    SKTO_ASLSUS
    SKTO_BWAIDBER
    SKTO_KSTNR
    SKTO_KTKL
    SKTO_PABUHABENKTO
    SKTO_PABUKENSH
    SKTO_PABUSOLLKTO
    SKTO_SECZUO
    SKTO_UST
    SKTO_USTVAKENNZAHL
    ''' <summary>
    ''' Ä belongs to the identifier. This last member is 12.
    ''' </summary>
    SKTO_WÄHRBEZ
End Enum
End Namespace

Option Explicit On
Option Strict On

Namespace P6.K033
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The fourteen members are numbered 0 to 13 by position. A reorder changes their numbers.
    ''' </summary>
    [default] = -1
    ''' <summary>
    ''' Ö is a legal identifier letter here, and this member is 0.
    ''' </summary>
    K033_BEHÖRDE
    K033_KLASSE
    K033_KOSTAUSWERT
    K033_KSTNRRGAUSBER
    K033_KSTNRRGEINBER
    K033_KTOIDRGAUSBER
    K033_KTOIDRGEINBER
    K033_KTONRRGAUSBER
    K033_KTONRRGEINBER
    K033_STORTRGAUSBER
    K033_STORTRGEINBER
    K033_UMSATZ
    K033_VGRU12RGAUSBER
    K033_VGRU12RGEINBER
End Enum
End Namespace

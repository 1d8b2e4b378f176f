' Numbers the VGAR foreign key columns; the members count up from 0 in the order they are written.
Namespace P6.VGAR
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    VGAR_AKTSTBLATT
    VGAR_AKTYGRU
    VGAR_ANSCHLPRG
    VGAR_ANSCHLUAKT
    VGAR_AUSLFAKT
    VGAR_AUSWGR
    VGAR_BETERM
    VGAR_DATEVKOSTST
    VGAR_DENNEVGART
    VGAR_FOBR
    VGAR_GRAFIKPRALGO
    VGAR_LANDSL
    VGAR_PAERZGRU
    VGAR_PAVISBLATT
    VGAR_PAVISVGART
    VGAR_PRÜFALGO
    VGAR_REZIGRU
    VGAR_SSTIDBER
    VGAR_STAASWGRU
    VGAR_TAXERM
    VGAR_UAKTGRU
    VGAR_ÜBERGKLA
    ''' <summary>
    ''' Value 22, because 23 members come before it counting from 0.
    ''' </summary>
    VGAR_VSTBER
End Enum
End Namespace

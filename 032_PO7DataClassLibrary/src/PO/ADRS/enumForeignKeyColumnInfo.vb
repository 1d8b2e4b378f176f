' Numbers the ADRS foreign key columns: plain ADRS_ members first, then ADRSST01 to ADRSST08, then
' the nested ADRSSTnnSTnn members.
Namespace PO.ADRS
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Value 0, the next value after [default] at -1.
    ''' </summary>
    ADRS_AFBR
    ADRS_ANSVOR
    ADRS_BABREDE
    ADRS_BANREDE
    ADRS_BULA
    ADRS_DEBWAEHRSL
    ADRS_GESCHLECHT
    ADRS_KREWAEHRSL
    ADRS_LANDSL
    ADRS_MUFUIDBER
    ADRS_NATSL
    ADRS_NUMERUS
    ADRS_PERSART
    ADRS_SPRSL
    ADRS_STATUS
    ADRSST01_COMBOBOXDEF
    ADRSST01_COMBOVARFIELD
    ADRSST02_AMTKRZ
    ADRSST03_ADRSCOMPID
    ADRSST04_TXTID
    ADRSST05_AMTKRZBEA
    ADRSST05_AMTKRZPER07
    ADRSST06_INTBEA
    ADRSST07_KANWADRSID
    ADRSST08_ANSPFREMD
    ADRSST08_BEABABRED
    ADRSST08_BEABANRED
    ADRSST08_INTBEAABANRED
    ADRSST06ST01_INTBEAVGART
    ADRSST07ST01_KANWLAND
    ADRSST07ST02_KANWVGART
    ADRSST09ST01_ADRSIDANSPGRP
    ''' <summary>
    ''' Value 32; inserting a member above this line shifts every later value by one.
    ''' </summary>
    ADRSST09ST02_VGARTANSPGRP
End Enum
End Namespace

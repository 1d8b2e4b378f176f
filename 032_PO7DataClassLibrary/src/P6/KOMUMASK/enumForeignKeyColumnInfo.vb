Option Explicit On
Option Strict On

Namespace P6.KOMUMASK
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' These members match KOMU's in name and order. Their values agree only while both lists keep
    ''' that order.
    ''' </summary>
    [default] = -1
    KOMU_ADRSSEEBER
    KOMU_BDMERKDTIDBER
    KOMU_BDMERKIDBER
    KOMU_BDMERKPERSIDBER
    KOMU_BESCHRIDBER
    KOMU_KIND
    KOMU_SENDER
    KOMU_STATUS
    KOMU_VIELZWIDBER
    KOMU_ZUORDIDBER
End Enum
End Namespace

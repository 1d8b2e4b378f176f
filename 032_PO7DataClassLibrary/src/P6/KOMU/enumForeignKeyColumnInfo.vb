Option Explicit On
Option Strict On

Namespace P6.KOMU
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The ten columns take the values 0 to 9. Their order is the numbering, so insertions shift
    ''' later values.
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

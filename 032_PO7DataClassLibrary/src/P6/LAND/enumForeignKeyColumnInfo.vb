Option Explicit On
Option Strict On

Namespace P6.LAND
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The values run 0 to 9, from LAND_ADRSALGO to LANDST02_PRUEFALGO. Reordering renumbers them.
    ''' </summary>
    [default] = -1
    LAND_ADRSALGO
    LAND_AUSLFAKT
    LAND_BMERKIDBER
    LAND_ERDTEIL
    LAND_PORTO
    LAND_VARFLDIDBER
    LANDST01_ADRS
    LANDST01_VGART
    LANDST02_AMTAZID
    LANDST02_PRUEFALGO
End Enum
End Namespace

' Numbers the PO.VNRE foreign key columns; this is a separate enum from P6.VNRE, whose members
' differ.
Namespace PO.VNRE
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    VNRE_CONTEXT
    VNREST01_ACTIVITY
    VNREST01_DATEID
    VNREST01_REASON
    VNREST01_ROUNDING
    VNREST01_TERMTYPE
    VNREST02_BEAADRSID
    VNREST02_BEADESCFEGRU
    VNREST02_BEADESCRELA
    VNREST02_BEAFKT
    VNREST04_OPERAND1
    VNREST04_OPERAND2DESC
    VNREST01ST01_DATEIDPARAMKEY
    ''' <summary>
    ''' Value 13, the highest in this enum.
    ''' </summary>
    VNREST04ST02_PARAMKEY
End Enum
End Namespace

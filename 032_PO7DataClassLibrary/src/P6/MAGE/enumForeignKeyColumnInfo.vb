Option Explicit On
Option Strict On

Namespace P6.MAGE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The values follow position, from MAGE_AMTID as 0 to MAGE_REGABRSTUFE as 6.
    ''' </summary>
    [default] = -1
    MAGE_AMTID
    MAGE_AMTQUIUID
    MAGE_AMTZHLART
    MAGE_AMTZHLFREIGABE
    MAGE_AMTZHLUID
    MAGE_GEPABRSTUFE
    MAGE_REGABRSTUFE
End Enum
End Namespace

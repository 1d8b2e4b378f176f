' Numbers foreign key columns with the same FRST_ names and order as PO.FRST, so each name has the
' same value in both enums.
Namespace PO.SNOT
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    FRST_ACTIVITY
    FRST_GALBETO
    FRST_DEADLINE
    FRST_ENDFRST
    FRST_OURREFERENCE
    FRST_REASON
    FRST_STATUS
    FRST_STATUSUSER
    FRST_TERMTYPE
    FRST_UNDERDIRECTIONOF
    FRST_VNRE
    FRSTST01_ADRSFUNCTION
    FRSTST01_ADRSID
    FRSTST02_REFCONTEXT
    FRSTST02_REFERENCE
    ''' <summary>
    ''' Value 15, the same as in PO.FRST.
    ''' </summary>
    FRSTST03_RESOURCEID
End Enum
End Namespace

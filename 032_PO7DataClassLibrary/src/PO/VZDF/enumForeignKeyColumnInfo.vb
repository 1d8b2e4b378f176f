Namespace PO.VZDF
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Three columns valued 0 to 2, and -1 is none.
    ''' </summary>
    [default] = -1
    VZDF_GROUP_BER
    VZDF_VALUELISTCONTEXT
    VZDFST02_FEGRUID
End Enum
End Namespace

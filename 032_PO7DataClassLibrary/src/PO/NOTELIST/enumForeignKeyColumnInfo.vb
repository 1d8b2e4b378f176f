Namespace PO.NOTELIST
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Names and values match the NOTE enum, but the types differ.
    ''' </summary>
    [default] = -1
    NOTE_CATEGORY
    NOTE_OWNER
    NOTEST01_REFCONTEXT
    NOTEST01_REFID
End Enum
End Namespace

Namespace PO.NOTE
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Four columns, 0 to 3. NOTELIST repeats them with the same values.
    ''' </summary>
    [default] = -1
    NOTE_CATEGORY
    NOTE_OWNER
    NOTEST01_REFCONTEXT
    NOTEST01_REFID
End Enum
End Namespace

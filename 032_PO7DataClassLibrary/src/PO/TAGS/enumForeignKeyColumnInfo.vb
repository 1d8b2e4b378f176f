Namespace PO.TAGS
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' TAGS_TAG is 0 and TAGS_TAGCONTEXT is 1.
    ''' </summary>
    [default] = -1
    TAGS_TAG
    TAGS_TAGCONTEXT
End Enum
End Namespace

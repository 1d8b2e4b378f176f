Namespace PO.S026
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Sole member, so 0 though its name carries ST02.
    ''' </summary>
    S026ST02_COUNTRY
End Enum
End Namespace

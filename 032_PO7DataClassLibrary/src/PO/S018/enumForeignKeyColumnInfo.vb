Namespace PO.S018
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Six columns, 0 to 5, so S018ST01_FEGRUID is 5.
    ''' </summary>
    [default] = -1
    S018_CURRENCYID
    S018_INSTEADOFNULL
    S018_UNITID
    S018_VARFIELDCONTEXT
    S018_VZDFID
    S018ST01_FEGRUID
End Enum
End Namespace

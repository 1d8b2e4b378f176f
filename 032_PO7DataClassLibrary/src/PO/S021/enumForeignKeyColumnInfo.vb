Namespace PO.S021
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    S021ST01_LNDCODE
    S021ST02_VGARTEN
    S021ST03_LNDCODE1
    ''' <summary>
    ''' Fourth member, so 3 despite the ST05 in its name.
    ''' </summary>
    S021ST05_TXTID
End Enum
End Namespace

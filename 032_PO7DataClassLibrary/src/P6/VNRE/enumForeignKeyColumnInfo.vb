Namespace P6.VNRE
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' -1 keeps this apart from the columns, which are numbered 0 to 8.
    ''' </summary>
    [default] = -1
    VNRE_AMTAZID
    VNRE_ANLAKTEL
    VNRE_DIDEL
    VNRE_NAMIZBER
    VNRE_RNDEL
    VNRE_SIDEL
    VNRE_SIDERSBEZID
    VNRE_TTYPEL
    VNRE_ZDIFFEL
End Enum
End Namespace

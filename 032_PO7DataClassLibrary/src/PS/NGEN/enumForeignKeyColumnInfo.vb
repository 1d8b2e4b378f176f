Namespace PS.NGEN

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. NGEN_CORRECTALG is 0, so zero does not mean none.
    ''' </summary>
    [Default] = -1
    NGEN_CORRECTALG

End Enum

End Namespace

Namespace P6.TXBSRGPO
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Names carry the TXBSFOBR prefix and match that enum's values 0 to 2.
    ''' </summary>
    [default] = -1
    TXBSFOBR_GRBSCASUSBER
    TXBSFOBR_GRBSGENUSBER
    TXBSFOBR_GRBSNUMERUSBER
End Enum
End Namespace

Namespace P6.TXBSFOBR
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Members count up from 0, so GRBSNUMERUSBER is 2.
    ''' </summary>
    [default] = -1
    TXBSFOBR_GRBSCASUSBER
    TXBSFOBR_GRBSGENUSBER
    TXBSFOBR_GRBSNUMERUSBER
End Enum
End Namespace

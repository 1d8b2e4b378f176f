Namespace PO.S023
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    ''' <summary>
    ''' Only member, value 0, the same as an unassigned variable.
    ''' </summary>
    S023_AGREEMENTBER
End Enum
End Namespace

Namespace PI.PFAM
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' PFAM_REPRESENTATIVE is 0 and PFAMST02ST01_PUBNUMBER is 1.
    ''' </summary>
    [default] = -1
    PFAM_REPRESENTATIVE
    PFAMST02ST01_PUBNUMBER
End Enum
End Namespace

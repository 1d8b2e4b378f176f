Namespace PS.USERFILT

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. USERFILT_QERYPKEY is 1, and reordering would change that value.
    ''' </summary>
    [Default] = -1
    USERFILT_CONTEXT
    USERFILT_QERYPKEY
    USERFILT_USERID

End Enum

End Namespace

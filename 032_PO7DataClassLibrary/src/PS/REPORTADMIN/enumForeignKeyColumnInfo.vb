Namespace PS.REPORTADMIN

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. The values match the REPORT enum, yet it is a distinct type.
    ''' </summary>
    [Default] = -1
    REPO_CONTEXT
    REPOST01_WORKFLOW
    REPOST02_FOREIGNPKEY

End Enum

End Namespace

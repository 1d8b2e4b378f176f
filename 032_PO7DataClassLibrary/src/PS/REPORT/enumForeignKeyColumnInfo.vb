Namespace PS.REPORT

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. The REPORTADMIN enum repeats these members, so both number them 0 to 2.
    ''' </summary>
    [Default] = -1
    REPO_CONTEXT
    REPOST01_WORKFLOW
    REPOST02_FOREIGNPKEY

End Enum

End Namespace

Namespace PS.JOBS

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' No column. JOBS_CONTEXT is 0, so zero is a real column.
    ''' </summary>
    [Default] = -1
    JOBS_CONTEXT
    JOBS_METHOD
    JOBSST01_PARAMCONTEXT

End Enum

End Namespace

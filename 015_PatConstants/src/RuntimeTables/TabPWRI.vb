Namespace RuntimeTables
    ''' <summary>
    ''' Constants for table pwri.
    ''' </summary>
    Public Class TabPWRI

        ''' <summary>
        ''' Same string as TabProject.csColDescription. Each class still belongs to its own table.
        ''' </summary>
        Public Const csColDescription As String = "DESCRIPTION"
        Public Const csColRegExpression As String = "REGEXPRESSION"

    End Class
End Namespace

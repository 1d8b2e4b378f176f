' Two classes share this file. TabFamlWork holds two outer column names, and TabRelaFaml keeps its
' constants only in the nested St01 class.
Namespace RuntimeTables
    Public Class TabFamlWork
#Region "Const Table Columns"
        Public Const csColRelaFamlId As String = "RELAFAMLID"
        Public Const csColBaseId As String = "BASEID"
#End Region
    End Class

    ''' <summary>
    ''' TabRelaFaml declares nothing at its own level, so every reference goes through
    ''' TabRelaFaml.St01.
    ''' </summary>
    Public Class TabRelaFaml

        Public Class St01

#Region "const table columns"

            Public Const csColRelationId As String = "RELATIONID"
            Public Const csColReverseDirection As String = "REVERSEDIRECTION"


#End Region

        End Class

    End Class
End Namespace

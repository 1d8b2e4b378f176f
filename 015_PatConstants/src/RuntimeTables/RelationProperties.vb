' Names relation-level setting keys and lists relation kinds.
Namespace RuntimeTables
    Public Class RelationProperties

        ''' <summary>
        ''' Members take the values 0, 1 and 2 in declaration order, so inserting or reordering
        ''' members changes the numbers behind later ones.
        ''' </summary>
        Public Enum RelType
            internal
            fiDetail
            assignment
        End Enum

        Public Const csRelPropHidden As String = "Hidden"
        Public Const csRelPropCaption As String = "Caption"
        Public Const csRelPropType As String = "RelationType"
        Public Const csRelPropKey As String = "Key"
    End Class
End Namespace

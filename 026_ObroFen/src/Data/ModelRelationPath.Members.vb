Namespace Data

    Partial Public Class ModelRelationPath

        ''' <summary>
        ''' The container at this step of the path (Nothing for the path of unrelated containers).
        ''' </summary>
        Public ReadOnly Property CurrentContainer As ModelRowContainer

        Partial Private Class Factory
            Partial Private Class BottomUp
                Private ReadOnly _startContainer As ModelRowContainer
                Private ReadOnly _endContainer As ModelRowContainer
            End Class
        End Class

    End Class

End Namespace

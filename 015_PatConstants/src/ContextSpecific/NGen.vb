Namespace ContextSpecific
''' <summary>
''' The values are the upper-case words MAX and NEXT, compared as written.
''' </summary>
Public Class NGen
    ''' <summary> NummerdingAlgorithmen als Public shared Constants</summary>
    Public Class CorrectAlg
        ''' <summary> Max Algorithm </summary>
        Public Const csCaMax As String = "MAX"
        ''' <summary> Next Algorithm</summary>
        Public Const csCaNext As String = "NEXT"
    End Class
End Class
End Namespace

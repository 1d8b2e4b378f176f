' Holds the two address relation codes RELANS and RELVAR, nested in VzDf.AdrsRelation, as
' compile-time string constants.
Namespace ContextSpecific
Public Class VzDf
    Public Class AdrsRelation
        ''' <summary>
        ''' Ansprechmittler-Verzeichnis
        ''' </summary>
        Public Const csArAnsprech As String = "RELANS"

        ''' <summary>
        ''' Varianten-Verzeichnis
        ''' </summary>
        Public Const csArVariante As String = "RELVAR"
    End Class
End Class
End Namespace

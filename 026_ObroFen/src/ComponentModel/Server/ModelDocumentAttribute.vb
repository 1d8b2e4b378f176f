' Marks a class, possibly several times, with context names and an optional model document type.
' As its own type, it is matched apart from the equally named attribute in ComponentModel.
Namespace ComponentModel.Server
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=True)>
    Public Class ModelDocumentAttribute
        Inherits BaseModelDocumentAttribute

        Public Sub New(context As String)
            MyBase.New({context}, Nothing)
        End Sub

        Public Sub New(context As String, modelDocumentType As Type)
            MyBase.New({context}, modelDocumentType)
        End Sub

        Public Sub New(contexts() As String, modelDocumentType As Type)
            MyBase.New(contexts, modelDocumentType)
        End Sub

    End Class
End Namespace

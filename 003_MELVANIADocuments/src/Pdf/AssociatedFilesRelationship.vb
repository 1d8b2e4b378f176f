' Defines a fixed set of eight named relationship values, all built once by the shared
' constructor; the private constructor keeps other code from creating more.
Namespace Pdf
Public NotInheritable Class AssociatedFilesRelationship
    Inherits Enumeration

    Public Shared ReadOnly Source As AssociatedFilesRelationship
    Public Shared ReadOnly Data As AssociatedFilesRelationship
    Public Shared ReadOnly Alternative As AssociatedFilesRelationship
    Public Shared ReadOnly Supplement As AssociatedFilesRelationship
    Public Shared ReadOnly EncryptedPayload As AssociatedFilesRelationship
    Public Shared ReadOnly FormData As AssociatedFilesRelationship
    Public Shared ReadOnly Schema As AssociatedFilesRelationship
    Public Shared ReadOnly Unspecified As AssociatedFilesRelationship

    Shared Sub New()

        Dim id = 0
        ' Interlocked.Increment raises id before returning it, so Unspecified, created first,
        ' keeps 0 and Source through Schema get 1 to 7 in call order; reordering these lines
        ' renumbers them.
        Dim add As Func(Of String, AssociatedFilesRelationship) = Function(name As String) New AssociatedFilesRelationship(System.Threading.Interlocked.Increment(id), name)
        Unspecified = New AssociatedFilesRelationship(id, "Unspecified")
        Source = add("Source")
        Data = add("Data")
        Alternative = add("Alternative")
        Supplement = add("Supplement")
        EncryptedPayload = add("EncryptedPayload")
        FormData = add("FormData")
        Schema = add("Schema")

    End Sub

    Private Sub New(id As Integer, name As String)

        MyBase.New(id, name)

    End Sub

End Class
End Namespace

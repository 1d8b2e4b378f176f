''' <summary>
''' Attaches a MIME type and an extension to a <see cref="FileType"/> member. IsDefault marks the
''' member that wins when several file types share an extension or a MIME type.
''' </summary>
<AttributeUsage(AttributeTargets.Field, AllowMultiple:=False, Inherited:=False)>
Public NotInheritable Class FileTypeInfoAttribute
    Inherits Attribute

    Public Sub New(mimeType As String, extension As String, isDefault As Boolean)
        Me.MimeType = mimeType
        Me.Extension = extension
        Me.IsDefault = isDefault
    End Sub

    Public ReadOnly Property MimeType As String

    Public ReadOnly Property Extension As String

    Public ReadOnly Property IsDefault As Boolean

End Class

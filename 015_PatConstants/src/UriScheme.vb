''' <summary>
''' URI schemes compare case-insensitively; lowercase is their canonical form.
''' </summary>
Public Class UriScheme

    ''' <summary>
    ''' Die standardmäßige 'scheme'-Bezeichnung für unsere telteRia:xyz-alias
    ''' </summary>
    Public Const telteRia As String = "telteria"
End Class

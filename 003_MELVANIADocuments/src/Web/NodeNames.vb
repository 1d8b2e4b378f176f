Namespace Web
''' <summary>
''' Describes names of attributes in HTML.
''' </summary>
Public NotInheritable Class AttributeNames

    ''' <summary>
    ''' Contains names related to the <c>&lt;img&gt;</c> elements.
    ''' </summary>
    Public NotInheritable Class Image

        ''' <summary>
        ''' Lower-case, as the name appears in HTML markup.
        ''' </summary>
        Public Const Source As String = "src"

    End Class

End Class

''' <summary>
''' Describes names of elements in HTML.
''' </summary>
Public NotInheritable Class NodeNames

    ''' <summary>
    ''' Lower-case, as the element name appears in HTML markup.
    ''' </summary>
    Public Const Image As String = "img"

End Class
End Namespace

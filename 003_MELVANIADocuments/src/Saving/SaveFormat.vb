' Output formats, with Original first and therefore the default zero value.
Namespace Saving

    Public Enum SaveFormat

        Original

        Pdf
        Html
        Mhtml

        Docx
        Doc
        Odt

        Text

        Jpeg
        Png

        Rtf

    End Enum

End Namespace

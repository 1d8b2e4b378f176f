''' <summary>
''' Names match FileType member prefixes, and None is 0, as there.
''' </summary>
Public Enum GenericType

    None
    Pdf
    Word
    Plain
    Imaging
    Email
    Web
    Cells
    Slides
    Archive
    Modi
    Url
    Uri
    Audio
    Video
    PostScript
    Cad

End Enum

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

    ' Appended so that the values above stay; no FileType name starts with these, so their groups are empty.
    CadEx
    CadRaster
    EmailEx
    Rtf
    Tiff
    Document

    ' Other names for the members above, as the callers name them.
    Image = Imaging
    Mails = Email
    Words = Word
    Html = Web
    Text = Plain

End Enum

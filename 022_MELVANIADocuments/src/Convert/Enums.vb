' Declares the conversion option enums; SaveFormat and StationeryMode are marked obsolete in
' favour of types elsewhere.
Namespace Convert

    Public Enum ConvertToImage

        JPEG = 0
        PNG = 1

    End Enum

    Public Enum LoadFormat

        RTF = 0
        Plain = 1

    End Enum

    <Obsolete("20.01.2020 xyz: Use MELVANIA.Documents.Saving.SaveFormat (from MELVANIA.Documents.Core.dll) instead!")>
    Public Enum SaveFormat

        Pdf = 1
        Html = 2
        Text = 7

    End Enum

    ''' <summary>
    ''' The True argument turns any use of StationeryMode into a compile error rather than a
    ''' warning.
    ''' </summary>
    <Obsolete("xyz 04.05.2021: Use MELVANIA.Documents.StationeryMode instead!", True)>
    Public Enum StationeryMode

        None = 0
        First = 1
        Full = 2

    End Enum

End Namespace

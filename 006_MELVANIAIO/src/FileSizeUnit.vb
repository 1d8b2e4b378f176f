''' <summary>
''' Size units from bytes up to gigabytes, for describing file lengths.
''' </summary>
Public Enum FileSizeUnit

    [Byte]

    KiloByte

    MegaByte

    GigaByte

End Enum

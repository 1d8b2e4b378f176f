' Import modes, written to XML as numeric strings.
Imports System.Xml.Serialization

Namespace Documents
  Public Enum ImportMode
    <XmlEnum("0")>
    Full = 0

    <XmlEnum("1")>
    Separated = 1

    <XmlEnum("2")>
    SeparatedExtended = 2

    ''' <summary>
    ''' Implicitly 3, and the next member 4, matching their XmlEnum names.
    ''' </summary>
    <XmlEnum("3")>
    DocumentOnly

    <XmlEnum("4")>
    AttachmentsOnly
  End Enum
End Namespace

' Combinable mining flags written to XML as decimal strings; Complete, being Integer.MaxValue,
' sets all 31 non-sign bits and so includes every other flag.
Imports System.Xml.Serialization

Namespace Documents
  <Flags>
  Public Enum MiningModes
    <XmlEnum("0")>
    None = 0

    <XmlEnum("1")>
    [Case] = 1

    <XmlEnum("2")>
    CaseMinimal = 2

    <XmlEnum("4")>
    Person = 4

    <XmlEnum("8")>
    PersonVariant = 8

    <XmlEnum("2147483647")>
    Complete = Integer.MaxValue
  End Enum
End Namespace

' Obsolete wrapper whose only constructor passes type and href straight to the base XmlStylesheet.
Namespace Common
    <Obsolete("2022-02-18 xyz: Use MELVANIA.Documents.Xml.XmlStylesheet (MELVANIA.Documents.Core.dll) instead!")>
    Public Class XmlStylesheet
        Inherits Global.MELVANIA.Documents.Xml.XmlStylesheet

        Sub New(type As String, href As String)
            MyBase.New(type, href)
        End Sub

    End Class
End Namespace

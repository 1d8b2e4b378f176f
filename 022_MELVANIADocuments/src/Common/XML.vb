' Obsolete wrapper around MELVANIA.Documents.Xml.XmlDocument. It adds no members and each
' constructor only forwards its argument to the matching base constructor.
Namespace Common
    <Obsolete("2022-02-18 xyz: Use MELVANIA.Documents.Xml.XmlDocument (MELVANIA.Documents.Core.dll) instead!")>
    Public Class XML
        Inherits MELVANIA.Documents.Xml.XmlDocument

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(path As String)
            MyBase.New(path)
        End Sub

        Public Sub New(stream As IO.Stream)
            MyBase.New(stream)
        End Sub

        Public Sub New(file As IO.IFile)
            MyBase.New(file)
        End Sub

    End Class
End Namespace

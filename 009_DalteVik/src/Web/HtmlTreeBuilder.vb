Namespace Web
''' <summary>
''' Use BS.Documents.Web.Atlanta.HtmlTreeBuilder instead!
''' </summary>
<Obsolete("2022-08-10 jdo: Use BS.Documents.Web.Atlanta.HtmlTreeBuilder instead!")>
Public Class HtmlTreeBuilder : Inherits MELVANIA.Documents.Web.Atlanta.HtmlTreeBuilder
End Class
End Namespace

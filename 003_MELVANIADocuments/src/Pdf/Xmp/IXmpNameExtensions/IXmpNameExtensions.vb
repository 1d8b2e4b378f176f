Imports System.Runtime.CompilerServices

Namespace Pdf.Xmp.IXmpNameExtensions
Public Module IXmpNameExtensions

    <Extension>
    Public Function GetPrefix(xmpValue As IXmpName) As String

        ' Parsing the prefix is left to XmpValue.GetPrefix, applied to the Name; TryGetPrefix
        ' relies on this method.
        Return Xmp.XmpValue.GetPrefix(xmpValue.Name)

    End Function

    <Extension>
    Public Function TryGetPrefix(xmpValue As IXmpName, ByRef result As String) As Boolean

        Dim prefix = xmpValue.GetPrefix

        ' Nothing means no prefix, and result is left unchanged.
        If prefix Is Nothing Then Return False

        ' Only a Nothing prefix fails; any other string that is returned is passed out and counts
        ' as success.
        result = prefix

        Return True

    End Function

End Module
End Namespace

' Static helpers for extracting text from documents and for small value operations. Both GetText
' overloads check the MIME type with DalteVik.Document.IsSupported, then create a matching
' document and load it from a path or a stream. They return the content of the requested page
' range, and the Using block disposes the document afterwards. Unsupported types return an empty
' string. The path overload derives the MIME type from the file name when none is passed.
Imports System.IO
Namespace P6.DOCL
Public NotInheritable Class Helper


    Public Shared Function GetMaxValue(doub_arr() As Double) As Double
        ' Starting from 0 means an empty array, or one holding only negative values, returns 0.
        Dim maxValue As Double = 0.0
        For Each val As Double In doub_arr
            maxValue = Math.Max(maxValue, val)
        Next
        Return maxValue
    End Function

    ''' <summary>
    ''' gets text content from doc or pdf
    ''' </summary>
    Public Shared Function GetText(path As String, pageRange As MELVANIA.IRange, Optional mimeTypeParam As String = "") As String
        Dim mimeType As String = String.Empty
        ' Both an empty and a Nothing mimeTypeParam fall back to looking the type up from the file
        ' name.
        If String.IsNullOrEmpty(mimeTypeParam) Then
            mimeType = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False)
        Else
            mimeType = mimeTypeParam
        End If

        If DalteVik.Document.IsSupported(mimeType) Then
            Using oDoc As MELVANIA.Documents.IDocument = DalteVik.Document.CreateDocumentByMimeType(mimeType)
                oDoc.Load(path)
                Return oDoc.GetContent(pageRange)
            End Using
        Else
            Debug.Print("Dieser Dokumenttyp wird derzeit nicht unterstützt.")
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' gets text content by stream
    ''' </summary>
    Public Shared Function GetText(stream As Stream, mimeType As String, pageRange As MELVANIA.IRange) As String
        If DalteVik.Document.IsSupported(mimeType) Then
            Using oDoc As MELVANIA.Documents.IDocument = DalteVik.Document.CreateDocumentByMimeType(mimeType)
                ' This overload also hands the MIME type to Load, because a stream carries no file
                ' name to infer it from.
                oDoc.Load(stream, mimeType)
                Return oDoc.GetContent(pageRange)
            End Using
        Else
            Debug.Print("Dieser Dokumenttyp wird derzeit nicht unterstützt.")
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' ToLowerFast(String)
    ''' </summary>
    Public Shared Function ToLowerFast(ByVal value As String) As String
        ' Only ASCII A to Z change, by adding 32 to the code, so 'K' (75) becomes 'k' (107);
        ' accented and all other characters pass through unchanged.
        Dim array() As Char = value.ToCharArray() ' ToCharArray
        ' Handle any characters from "A" to "Z".
        Dim i As Integer
        For i = 0 To array.Length - 1
            ' "AscW" would be faster, but "Convert.ToInt32" is safer.
            If array(i) >= "A"c Then
                If array(i) <= "Z"c Then
                    array(i) = ChrW(Convert.ToInt32(array(i)) + 32)
                End If
            End If
        Next i
        ' Return new string.
        Return New String(array)
    End Function
End Class
End Namespace

Imports System.Text
Imports Aspose.Html.Dom

Namespace Web
    Partial Public Class AtlantaDocumentBuilder

        ''' <summary>
        ''' Resolves the instructions of the body, then removes the nodes marked for removal and
        ''' turns the line-break markers into &lt;br&gt;. Each instruction that failed adds a line
        ''' to stringBuilderForErrors (when given).
        ''' </summary>
        Protected Sub ProcessHtmlDocument(document As Aspose.Html.HTMLDocument, stringBuilderForErrors As StringBuilder)
            removeNodes = New List(Of Node)
            crLfDomTexts = New List(Of Aspose.Html.Dom.Text)
            nodeErrors = New List(Of NodeErrorElement)

            ProcessRange(document.Body)

            For Each node In removeNodes
                RemoveNodeFromParent(node)
            Next
            For Each domText In crLfDomTexts
                ReplaceCrLfTag(domText)
            Next
            If stringBuilderForErrors IsNot Nothing Then
                For Each nodeError In nodeErrors
                    stringBuilderForErrors.AppendLine($"{nodeError.ErrorAtInstruction}: {nodeError.ErrorExeption?.Message}")
                Next
            End If
        End Sub

    End Class
End Namespace

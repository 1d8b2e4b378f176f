' Picks a template name as a string for a new imported item, given its data and the feedback
' gathered.
Imports MELVANIA.Connect.Responses

Namespace Import
    Public Interface INewItemTemplateChoice

        Function Choose(ByVal data As DataSet, ByVal feedbacks As IEnumerable(Of IFeedback)) As String

    End Interface

End Namespace

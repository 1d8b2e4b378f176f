' Supplies the default choice of template for new items: the id of the first row in the LISTING
' table. Both factory methods return this choice. The one on NewItemTemplateChoice is marked
' obsolete as an error, so calls to it do not compile.
Imports MELVANIA.Data

Namespace Import
Public Class FirstItemTemplateChoice
    Implements INewItemTemplateChoice
    ''' <summary>
    ''' The feedbacks are not used; the result depends only on the LISTING table.
    ''' </summary>
    Public Function Choose(data As DataSet, feedbacks As IEnumerable(Of Responses.IFeedback)) As String Implements INewItemTemplateChoice.Choose
      Dim listTable = data?.Tables("LISTING")
      Dim listColumn = listTable.GetIdColumnByColumnFunction()
      Return listTable.TryGetFirstValue(Of String)(listColumn)
    End Function
  End Class
  Public NotInheritable Class NewItemTemplateChoice
    Private Sub New()
    End Sub

    ''' <remarks>
    ''' 23.06.2020: Neue Kapselung <see cref="NewItemTemplateChoiceFactory"/>
    ''' nach Connector Evolution
    ''' </remarks>
    <Obsolete("23.06.2020 jdo: Use NewItemTemplateChoiceFactory.CreateDefault() instead!", True)>
    Public Shared Function CreateDefault() As INewItemTemplateChoice
      Return New FirstItemTemplateChoice()
    End Function
  End Class

  Public NotInheritable Class NewItemTemplateChoiceFactory
    Private Sub New()
    End Sub

    Public Shared Function CreateDefault() As INewItemTemplateChoice
      Return New FirstItemTemplateChoice()
    End Function
  End Class

End Namespace

' Restricts a request to a given set of primary keys within a context, adding them as the
' NONE.PKEYS filter after the base request data has been merged in.
Imports Lib02

Namespace Requests

  Public Class ItemsRequest
    Inherits Request

    Private _Ids As IEnumerable(Of String)

    Public Sub New(ByVal context As String, ByVal ids As IEnumerable(Of String))
      Me.Context = context
      Me.Ids = ids
    End Sub

    Public Property Ids As IEnumerable(Of String)
      Get
        Return _Ids
      End Get
      Set(value As IEnumerable(Of String))
        _Ids = value
      End Set
    End Property

    Friend Overrides Sub MergeTo(request As DataSet)

      MyBase.MergeTo(request)

      ' Ids must not be Nothing when merged. The sequence is read at this point, so its contents
      ' at merge time are what is sent.
      DataFacadeRequest.AddFilterInfo(request, "NONE.PKEYS", NameOf(Ids),
                                      PatConstants.ContextSpecific.Filter.StaticFilters.PKeysToXml(Ids.ToArray()), True)

    End Sub

  End Class

End Namespace

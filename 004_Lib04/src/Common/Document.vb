' Requests opening a document by publishing its context and key on the internal event bus, inside
' a one-row OPENDOCUMENT table.
Namespace Common
Public Module Document

   Public Sub Open(ByVal context As String, ByVal pkey As String)
      Dim ds As New DataSet()
      Dim dt As New DataTable() With {.TableName = "OPENDOCUMENT"}
      ds.Tables.Add(dt)
      dt.Columns.Add(New DataColumn("CONTEXT", GetType(String)))
      dt.Columns.Add(New DataColumn("PKEY", GetType(String)))
      dt.Rows.Add(context, pkey)

      ' The DataSet travels as the event payload; every other argument is left empty or Nothing.
      Dim args As New Lib04.EventBus.EventArgs(Enums.Enums.enumEventBusAction.seriallyNumberedEventsMask,
                               "",
                               Nothing,
                               "",
                               Nothing,
                               ds)
      Lib04.EventBus.Backbone.Singleton.DispatchEvent(args, Enums.Enums.enumEventBusRunAt.intern)

   End Sub

End Module
End Namespace

' Extends the ObroFen host contract with lookups this library needs: a message text by language
' and message id, the K000 row for a firm, a file path built from session, firm, directory id,
' container and file name, query results as a DataTable, and a session-bound message box with
' optional buttons and a default result.
Imports Lib04.Query
Imports PO7DataClassLibrary.BaseTypes.P6.K000

Public Interface IHost
  Inherits ObroFen.Interfaces.IHost

  Function GetCPME_(ByVal language As String, ByVal msgId As String) As String

  Function GetK000(ByVal firm As String) As K000View.K000Table.K000Row

  Function GetPath(ByVal sessionId As String, ByVal firm As String, ByVal verzId As String, ByVal container As String, ByVal filename As String) As String

  Function GetList(ByVal sessionId As String, ByVal qd As QueryDescriptor) As DataTable

  Function MessageBox(sessionId As String, ByVal title As String,
                      ByVal msg As String,
                      Optional buttons As MsgBoxStyle = MsgBoxStyle.YesNo,
                      Optional ByVal defaultResult As MsgBoxResult = MsgBoxResult.Cancel) As MsgBoxResult
End Interface

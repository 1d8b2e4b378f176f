Imports System.Text.RegularExpressions
Imports Lib02.Security

''' <summary>
''' Helpers shared by the request builders and the connection.
''' </summary>
Public Module CommonFunctions

  Private ReadOnly _unsafeSymbolChars As New Regex("[^A-Za-z0-9_]")

  ''' <summary>
  ''' The signature of a password that the server compares with its own: the Base64 text of the
  ''' session's default password hash (see SessionSetting.GetPasswordHash).
  ''' </summary>
  Public Function GetPasswordSignature(password As String) As String
    If password Is Nothing Then Return Nothing
    Return Convert.ToBase64String(SessionSetting.GetPasswordHash(password))
  End Function

  ''' <summary>
  ''' A symbol name for a filter row built from a value: "S" followed by the prefix and the value,
  ''' each character that is not a letter, digit or underscore replaced by "_" (e.g. 3, "" gives "S3").
  ''' </summary>
  Public Function GetSafeSymbolName(value As Object, prefix As String) As String
    Return _unsafeSymbolChars.Replace("S" & prefix & CStr(value), "_")
  End Function

  ''' <summary>
  ''' Copies the data of one row into a new DataSet with the same schema: the row itself and the
  ''' rows that hang below it through the child relations (recursively); with includeParents also
  ''' the parent rows it refers to.
  ''' </summary>
  Public Function CopyRelatedData(mainRow As DataRow, includeParents As Boolean) As DataSet
    Dim source As DataSet = mainRow.Table.DataSet
    Dim result As DataSet = source.Clone()
    Dim enforceConstraints = result.EnforceConstraints
    result.EnforceConstraints = False
    Dim copied As New HashSet(Of DataRow)
    CopyRowAndChildren(mainRow, result, copied)
    If includeParents Then
      For Each relation As DataRelation In mainRow.Table.ParentRelations
        For Each parent In mainRow.GetParentRows(relation)
          If copied.Add(parent) Then result.Tables(parent.Table.TableName).ImportRow(parent)
        Next
      Next
    End If
    result.EnforceConstraints = enforceConstraints
    Return result
  End Function

  Private Sub CopyRowAndChildren(row As DataRow, target As DataSet, copied As HashSet(Of DataRow))
    If Not copied.Add(row) Then Return
    target.Tables(row.Table.TableName).ImportRow(row)
    For Each relation As DataRelation In row.Table.ChildRelations
      For Each child In row.GetChildRows(relation)
        CopyRowAndChildren(child, target, copied)
      Next
    Next
  End Sub

End Module

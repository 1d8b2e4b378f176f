''' <summary>
''' Holds a source, a target and a table-name list, set once in the constructor and exposed
''' read-only. The list reference is stored as passed, not copied, so a caller that still holds a
''' mutable list behind it can change what TableNames returns. No argument is checked for Nothing.
''' </summary>
Public Class TableRedirectionInformation
  Implements ITableRedirectionInformation

#Region "Constructor"
  Public Sub New(ByVal source As String, ByVal target As String, ByVal tableNames As IReadOnlyList(Of String))
    _Source = source
    _Target = target
    _TableNames = tableNames
  End Sub
#End Region

#Region "Fields"
  Private _Source As String
  Private _Target As String
  Private _TableNames As IReadOnlyList(Of String)

#End Region

#Region "Properties"
  Public ReadOnly Property Source As String Implements ITableRedirectionInformation.Source
    Get
      Return _Source
    End Get
  End Property

  Public ReadOnly Property Target As String Implements ITableRedirectionInformation.Target
    Get
      Return _Target
    End Get
  End Property

  Public ReadOnly Property TableNames As IReadOnlyList(Of String) Implements ITableRedirectionInformation.TableNames
    Get
      Return _TableNames
    End Get
  End Property

#End Region

End Class

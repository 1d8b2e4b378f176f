' Exposes an Aspose.Cells workbook's author, creation time, title and custom properties through
' the shared metadata base class, reading and writing the workbook's property collections
' directly. Add and Get route their work through Invoker before touching the workbook. Properties
' is a subclass that only forwards the workbook.
Imports MELVANIA.Documents

Namespace Cells
  Public Class DocumentMetadata
    Inherits DocumentMetadataBase

    Protected Document As Aspose.Cells.Workbook

    Friend Sub New(document As Aspose.Cells.Workbook)
      Me.Document = document
    End Sub

    Public Overrides Property Author As String
      Get
        Return Me.Document.BuiltInDocumentProperties.Author
      End Get
      Set
        Me.Document.BuiltInDocumentProperties.Author = Value
      End Set
    End Property
    Public Overrides Property [Date] As Date?
      Get
        Return Me.Document.BuiltInDocumentProperties.CreatedTime
      End Get
      Set
        ' A Nothing value is ignored, so the stored creation time can be replaced but never
        ' cleared.
        If Value IsNot Nothing Then
          Me.Document.BuiltInDocumentProperties.CreatedTime = Value
        End If
      End Set
    End Property
    Public Overrides Property Title As String
      Get
        Return Me.Document.BuiltInDocumentProperties.Title
      End Get
      Set
        Me.Document.BuiltInDocumentProperties.Title = Value
      End Set
    End Property
    Public Overrides Sub Add(name As String, value As Object)
      Invoker.Invoke(Sub() AddCore(name, value))
    End Sub
    ''' <summary>
    ''' Only String, Integer, Double, Date and Boolean values are accepted. Anything else, including
    ''' a Long such as 5L or Nothing itself, throws NotSupportedException before the collection is
    ''' touched.
    ''' </summary>
    Public Sub AddCore(name As String, value As Object)
      If TypeOf value Is String Then
        Me.Document.CustomDocumentProperties.Add(name, Convert.ToString(value))
      ElseIf TypeOf value Is Integer Then
        Me.Document.CustomDocumentProperties.Add(name, Convert.ToInt32(value))
      ElseIf TypeOf value Is Double Then
        Me.Document.CustomDocumentProperties.Add(name, Convert.ToDouble(value))
      ElseIf TypeOf value Is Date Then
        Me.Document.CustomDocumentProperties.Add(name, Convert.ToDateTime(value))
      ElseIf TypeOf value Is Boolean Then
        Me.Document.CustomDocumentProperties.Add(name, Convert.ToBoolean(value))
      Else
        Throw New NotSupportedException()
      End If
    End Sub
    Public Overrides Function [Get](name As String) As Object
      Return Invoker.Invoke(Of String, Object)(AddressOf GetCore, name)
    End Function
    ''' <summary>
    ''' Built-in properties take precedence: the custom collection is consulted only when the
    ''' built-in lookup returns Nothing.
    ''' </summary>
    Private Function GetCore(name As String) As Object
      Dim value = Me.Document.BuiltInDocumentProperties(name)
      If value Is Nothing Then value = Me.Document.CustomDocumentProperties(name)
      Return value
    End Function
  End Class

  <Obsolete("2022-08-31 jdo: Use DocumentMetadata instead!")>
  Public Class Properties
    Inherits DocumentMetadata

    Friend Sub New(document As Aspose.Cells.Workbook)
      MyBase.New(document)
    End Sub
  End Class
End Namespace

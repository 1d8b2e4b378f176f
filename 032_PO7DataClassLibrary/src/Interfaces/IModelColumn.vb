' Describes a column for display, giving its caption, visibility, optional value list, property
' type, colour definitions, extended properties and a free Tag. ListDefinition and Tag are its
' only settable properties.
Imports ObroFen.Collections

Namespace Interfaces
Public Interface IModelColumn

  Property ListDefinition As ObroFen.Data.ModelRowBase
  ReadOnly Property Caption As String
  ReadOnly Property IsVisible As Boolean
  ReadOnly Property HasValueList As Boolean
  ReadOnly Property ValueList As IEnumerable

  ReadOnly Property PropertyType As Type
  Sub AppendColors(colorDef As String, primary As Boolean)
  ReadOnly Property ExtendedProperties As ExtendedPropertiesCollection

  Property Tag As Object
End Interface
End Namespace

' Pairs the private backing field with the property definition made for one emitted property, so
' the caller can attach get and set methods that read and write that same field.
Imports System.Reflection.Emit

Namespace Core.Reflection.Emit
   Friend Class PropertyBuilderResult
      Friend Sub New(fieldBuilder As FieldBuilder, propertyBuilder As PropertyBuilder)
         Me._fieldBuilder = fieldBuilder
         Me._propertyBuilder = propertyBuilder
      End Sub

      Private _fieldBuilder As FieldBuilder

      Public ReadOnly Property FieldBuilder As FieldBuilder
         Get
            Return Me._fieldBuilder
         End Get
      End Property

      Private _propertyBuilder As PropertyBuilder

      Public ReadOnly Property PropertyBuilder As PropertyBuilder
         Get
            Return Me._propertyBuilder
         End Get
      End Property
   End Class
End Namespace

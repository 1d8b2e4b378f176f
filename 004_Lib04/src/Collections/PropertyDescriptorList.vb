Imports System.ComponentModel

Namespace Collections
    ''' <summary>
    ''' Represents a collection of <see cref="System.ComponentModel.PropertyDescriptor" /> instances, accessible by
    ''' <see cref="System.ComponentModel.PropertyDescriptor.Name">Name</see>.
    ''' </summary>
    ''' <seealso cref="System.ComponentModel.PropertyDescriptor" />
    Public Class PropertyDescriptorList
        Inherits Generic.MappedList(Of String, PropertyDescriptor)

        ''' <summary>
        ''' Initializes a new instance of <see cref="PropertyDescriptorList" />.
        ''' </summary>
        Public Sub New()
            ' No comparer is passed, so key matching uses MappedList's parameterless default, not
            ' the case-insensitive comparer of DynamicPropertyList.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Extracts the key from the specified element.
        ''' </summary>
        ''' <param name="value">The element from which to extract the key.</param>
        ''' <returns>
        '''   The key for the specified element.
        ''' </returns>
        Protected Overrides Function GetKey(ByVal value As PropertyDescriptor) As String
            ' A null descriptor maps to a null key instead of throwing.
            Dim key As String = Nothing

            If value IsNot Nothing Then
                key = value.Name
            End If

            Return key
        End Function
    End Class
End Namespace

Imports System.Collections.ObjectModel

''' <summary>
''' A <see cref="GenericType"/> with the <see cref="FileTypeItem"/>s of its group.
''' </summary>
Public Class GenericTypeItem

    Private ReadOnly _fileItems As New Collection(Of FileTypeItem)

    Public Sub New(genericType As GenericType)
        Me.GenericType = genericType
    End Sub

    Public ReadOnly Property GenericType As GenericType

    Public ReadOnly Property FileItems As IEnumerable(Of FileTypeItem)
        Get
            Return _fileItems
        End Get
    End Property

    Public Sub AddSubType(fileType As FileType, extension As String, mimeTypes As IEnumerable(Of String))
        _fileItems.Add(New FileTypeItem(fileType, GenericType, extension, mimeTypes))
    End Sub

End Class

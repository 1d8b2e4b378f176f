' DocumentImportVariables keeps the mining sources user variable as a list of strings. The list is
' stored as one comma-joined string under the key DocumentImportMiningSources. The getter returns
' a cached list that ReadVariables fills from GetValue. The setter writes through Update and does
' not itself change the cache. Delete and Reset remove the stored variable.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Linq
Imports Lib02.Communication
Imports System

Namespace UserVariables

    ''' <summary>
    ''' Definiert die für den Dokumentenimport relevanten UserVariablen.
    ''' </summary>
    Public Class DocumentImportVariables
        Inherits UserVariablesBase
        Implements IDocumentImportVariables

        Public Const ArraySeparator As String = ","
        Public Sub New(connection As ThinClient)
            MyBase.New(connection)
        End Sub

        Public Sub New(connector As Connector)
            Me.New(connector.Connection)
        End Sub

        ''' <inheritdoc />
        Public Property MiningSources As IReadOnlyList(Of String) Implements IDocumentImportVariables.MiningSources
            Get
                Return _miningSources
            End Get
            Set(value As IReadOnlyList(Of String))
                Update("DocumentImportMiningSources", Convert(value))
            End Set
        End Property

        Private Function Convert(value As IEnumerable(Of String)) As String
            ' For example, {"A","B"} becomes "A,B", an empty list becomes "", and Nothing stays
            ' Nothing.
            Return If(value IsNot Nothing, String.Join(ArraySeparator, value), Nothing)
        End Function

        Private Function Convert(value As String) As IReadOnlyList(Of String)
            ' For example, "A,B" becomes {"A","B"}, while "" becomes a one-element list holding
            ' "". An entry that contained a comma comes back as two entries.
            Return If(value Is Nothing, Nothing, value.Split(CChar(ArraySeparator)).ToList.AsReadOnly)
        End Function

        Private _miningSources As IReadOnlyList(Of String)

        Protected Overrides Sub ReadVariables()
            _miningSources = Convert(GetValue("DocumentImportMiningSources"))
        End Sub

        Public Function CreateDictionary(miningSources As IEnumerable(Of String)) As IReadOnlyDictionary(Of String, String)
            ' Builds the same key and joined value that the setter would write, without storing
            ' anything.
            Return New ReadOnlyDictionary(Of String, String)(New Dictionary(Of String, String) From {{"DocumentImportMiningSources", Convert(miningSources)}})
        End Function

        Public Sub DeleteMiningSources()
            Delete("DocumentImportMiningSources")
        End Sub

        Public Sub Reset()
            Delete(New List(Of String) From {"DocumentImportMiningSources"})
        End Sub

    End Class

End Namespace

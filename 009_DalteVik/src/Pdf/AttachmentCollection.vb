Imports System
Imports System.IO
Imports System.Linq
Imports Aspose.Pdf
Imports MELVANIA.IO
Imports MELVANIA.Core.Collections
Imports MELVANIA.Documents.Mapping
Imports System.Collections.ObjectModel
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Pdf

Namespace Pdf
    ''' <summary>
    ''' Keeps a list of attachments mirrored into the document's EmbeddedFiles. Every insert,
    ''' removal and clear is also applied to the Aspose document.
    ''' </summary>
    Public Class AttachmentCollection
        Inherits Collection(Of IAttachment)
        Implements IDisposable

        Private _document As Aspose.Pdf.Document

        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then

                    ' Items.Clear works on the inner list and bypasses ClearItems. Disposing
                    ' therefore never deletes the document's embedded files.
                    MELVANIA.Core.Collections.Collection.TryDispose(Of IAttachment)(Me)
                    Items.Clear()

                End If

                _document = Nothing
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

        Friend Sub New(ByVal document As Aspose.Pdf.Document)

            Me._document = document

            ' Existing files are added through Items, which bypasses InsertItem, so they are not
            ' embedded a second time.
            For Each docAttach As Aspose.Pdf.FileSpecification In document.EmbeddedFiles
                Dim specification As FileSpecification = New FileSpecification(docAttach)
                MyBase.Items.Insert(MyBase.Count, specification)
            Next

        End Sub

        Public Sub Add(path As String)
            Dim name As String = System.IO.Path.GetFileName(path)
            ' The mime type is taken from the file name only.
            Dim mimeType As String = FileTypes.Types.GetMimeTypeByFileName(path, False)
            ' FileMode.Open throws FileNotFoundException when the path does not exist.
            Using stream As FileStream = New FileStream(path, FileMode.Open)
                Me.Add(stream, name, mimeType)
            End Using
        End Sub
        Public Sub Add(source As Global.System.IO.Stream, name As String)
            Me.Add(source, name, Nothing)
        End Sub
        Public Sub Add(source As Global.System.IO.Stream, name As String, mimeType As String)
            MyBase.Add(New FileSpecification(source, mimeType, name))
        End Sub

        Public Sub Add([file] As IFile)
            MyBase.Add(New FileSpecification([file]))
        End Sub

        Public Sub Add(item As IAttachment)
            MyBase.Add(item)
        End Sub


        Protected Overrides Sub InsertItem(index As Integer, item As IAttachment)
            ' Every IAttachment is turned into a FileSpecification so there is an Aspose
            ' specification to embed.
            Dim fileSpecification As FileSpecification = TryCast(item, FileSpecification)

            If fileSpecification Is Nothing Then
                Dim otherFileSpecification As IFileSpecification = TryCast(item, IFileSpecification)
                If otherFileSpecification IsNot Nothing Then
                    fileSpecification = New FileSpecification(otherFileSpecification)
                Else
                    fileSpecification = New FileSpecification(item.Stream, item.MimeType, item.Name)
                End If

            End If

            ' Calls the private overload, so the conversion above runs once before embedding.
            Me.InsertItem(index, fileSpecification)
        End Sub

        Private Overloads Sub InsertItem(index As Integer, fileSpecification As FileSpecification)
            MyBase.InsertItem(index, fileSpecification)
            ' nach insert hat der aspose muell immer keinen Name, bitte ignorieren
            Dim name_original As String = fileSpecification.asposeFileSpecification.Name

            Me._document.EmbeddedFiles.Add(fileSpecification.asposeFileSpecification)

            ' indexer ist das offensichtliche problem, der kann keine zuverlässige zuordnung, wenn name.lower hinhaut wird genommen
            If Not String.Equals(fileSpecification.asposeFileSpecification.Name, name_original) Then
                fileSpecification.asposeFileSpecification.Name = name_original
            End If

            fileSpecification.UpdateFileParameters()

        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            ' The name is read first because the item is gone after the base removal.
            Dim name As String = MyBase.Item(index).Name
            MyBase.RemoveItem(index)
            Me._document.EmbeddedFiles.Delete(name)

        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            ' After Dispose, _document is Nothing, so Clear then only empties the list.
            If Me._document IsNot Nothing Then
                Me._document.EmbeddedFiles.Delete()
            End If
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As IAttachment
            Get
                ' The name match ignores case. With duplicate names the first match wins, and an
                ' unknown name returns Nothing.
                Return MyBase.Items.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Overloads Function Contains(item As IAttachment) As Boolean
            ' True only when the item is in the list and the document also finds an embedded file
            ' under its name.
            Return MyBase.Items.Contains(item) AndAlso Me._document.EmbeddedFiles(item.Name) IsNot Nothing
        End Function


    End Class
End Namespace

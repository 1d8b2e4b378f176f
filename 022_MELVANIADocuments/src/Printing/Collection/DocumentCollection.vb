' Holds the documents of one conversion run and validates each source and destination pair as it
' is added. Append pairs the two path lists by position, checks the source, prepares the
' destination, then converts both paths to local form. Each document keeps its own status, where
' None means it is still ready. The collection-level Modify overloads later apply a shared outcome
' to documents still at None, and ReturnHandler folds all statuses into one result.
Imports System.IO
Imports MELVANIA.Collections
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging

Namespace Printing.Collection

    Public Class DocumentCollection

    Friend Sub New()

    End Sub

#Region "Properties"

    ''' <summary>
    ''' The list is created once: the reference is read-only, but Append fills the list and Clear
    ''' empties it.
    ''' </summary>
    Public ReadOnly Property Items As New List(Of Document)

    Default Public ReadOnly Property GetDocument(ByVal index As Integer) As Document
        Get
            Return Items.Item(index)
        End Get
    End Property

#End Region

#Region "Add documents"

    ''' <summary>
    ''' Returns True when at least one document passes every check with status None. A source whose
    ''' index has no matching destination is never added.
    ''' </summary>
    Friend Function Append(ByVal sourcePaths As IEnumerable(Of String), ByVal destinationsPaths As IEnumerable(Of String)) As Boolean
        Dim result As Boolean
        For sp As Integer = 0 To sourcePaths.Count - 1
            If sp < destinationsPaths.Count Then
                Dim doc As Document = Nothing
                Try
                    ' The document is added before validation, so a failing pair stays in Items
                    ' with its error status.
                    doc = Items.AddAndReturn(New Document(sourcePaths(sp), destinationsPaths(sp)))
                    AppendVerifySource(doc)
                    If doc.Status = Convert.Status.Attribute.None Then
                        AppendVerifyDestination(doc)
                        ' The source is converted even when destination preparation set an error.
                        ' Only the destination conversion depends on the status.
                        SetPath(doc.Source, AddressOf doc.SetSource)
                        If doc.Status = Convert.Status.Attribute.None Then
                            SetPath(doc.Destination, AddressOf doc.SetDestination)
                        End If
                    End If
                    If doc.Status = Convert.Status.Attribute.None Then result = True
                Catch ex As UriFormatException
                    ' A path that Uri cannot parse, such as a relative one, marks this document
                    ' Failed with its paths attached and is logged. The loop then continues with
                    ' the next pair.
                    AddExceptionData(ex, doc)
                    doc.Modify(ex)
                    ex.Log
                End Try
            End If
        Next
        Return result
    End Function

    Private Sub SetPath(ByVal path As String, ByVal setPathAction As Action(Of String))
        Try
            Dim uriPath As New Uri(path)
            setPathAction.Invoke(uriPath.LocalPath)
        Catch ex As UriFormatException
            ex.AddOrUpdateData("Relevant path", path)
            Throw
        End Try
    End Sub

    Private Sub AddExceptionData(ByVal ex As Exception, ByVal doc As Document)
        If doc IsNot Nothing Then
            ex.AddOrUpdateData("Description", doc.Description)
            ex.AddOrUpdateData("Source", doc.Source)
            ex.AddOrUpdateData("Destination", doc.Destination)
            doc.Modify(ex)
        End If
    End Sub

    ''' <summary>
    ''' The checks stop at the first failure, in the order empty, invalid, missing, unsupported.
    ''' </summary>
    Private Sub AppendVerifySource(ByVal item As Document)
        If String.IsNullOrEmpty(item.Source) Then
            item.Modify(Convert.Status.Attribute.ErrorEmptyFileName)
        ElseIf Not Utils.IO.File.Valid(item.Source) Then
            item.Modify(Convert.Status.Attribute.ErrorFileSourceInvalid)
        ElseIf Not File.Exists(item.Source) Then
            item.Modify(Convert.Status.Attribute.ErrorFileNotExists)
        ElseIf Not Convert.Supported.Supports(item.Source) Then
            item.Modify(Convert.Status.Attribute.ErrorFileNotSupported)
        End If
    End Sub

    Private Sub AppendVerifyDestination(ByVal item As Document)
        ' An empty destination, or one equal to the source ignoring case, is rebuilt from the
        ' source path, the source file name without dots (report.docx becomes reportdocx) and
        ' .pdf.
        If String.IsNullOrEmpty(item.Destination) OrElse item.Source.ToLower = item.Destination.ToLower Then
            item.SetDestination(Utils.IO.Path.Combine(item.Source, Path.GetFileName(item.Source).Replace(".", String.Empty), ".pdf"))
        End If
        ' A destination that is not a valid file path is used as the base for the same generated
        ' name.
        If Not Utils.IO.File.Valid(item.Destination) Then
            item.SetDestination(Utils.IO.Path.Combine(item.Destination, Path.GetFileName(item.Source).Replace(".", String.Empty), ".pdf"))
        End If
        If Not Utils.IO.Dir.Exists(item.Destination) Then
            If Not Utils.IO.Dir.Create(item.Destination) Then
                item.Modify(Convert.Status.Attribute.ErrorDirectoryCanNotCreate, Directory.GetParent(item.Destination).FullName)
                Return
            End If
        End If
        ' Any existing file at the destination is removed first. This step is reached only if the
        ' directory step succeeded.
        If Not MELVANIA.IO.File.TryDelete(item.Destination, True) Then
            item.Modify(Convert.Status.Attribute.ErrorCanNotDeleteFile, item.Destination)
        End If
    End Sub

    Friend Sub Clear()
        Items.Clear()
    End Sub

#End Region

#Region "Set error"

    ''' <summary>
    ''' Only documents still at None receive the outcome, so errors already recorded on individual
    ''' items are kept. Omitted message parameters are passed on as Nothing.
    ''' </summary>
    Friend Function Modify(ByVal fs As Convert.Status.Attribute, Optional ByVal messageParam1 As String = Nothing, Optional ByVal messageParam2 As String = Nothing, Optional ByVal messageParam3 As String = Nothing) As Convert.Status.Attribute
        'Oznacy vsetky ktore su este OK
        For Each itm As Document In Items.Where(Function(d) d.Status = Convert.Status.Attribute.None).ToList
            itm.Modify(fs, messageParam1, messageParam2, messageParam3)
        Next
        Return fs
    End Function

    Friend Function Modify(ByVal printingEx As PrintingException) As Convert.Status.Attribute
        'Oznacy vsetky ktore su este OK
        For Each itm As Document In Items.Where(Function(d) d.Status = Convert.Status.Attribute.None).ToList
            itm.Modify(printingEx)
        Next
        Return printingEx.Status
    End Function

    ''' <summary>
    ''' Example: an empty collection gives Ok. If every document shares one status, such as Failed,
    ''' that status is returned. A mix, such as Failed with None, gives Incomplete.
    ''' </summary>
    Friend Function ReturnHandler() As Convert.Status.Attribute
        Dim fs As Convert.Status.Attribute = Convert.Status.Attribute.Ok
        Dim uniqueOfResult As IEnumerable(Of Convert.Status.Attribute) = Items.Select(Function(item) item.Status).Distinct
        If uniqueOfResult IsNot Nothing Then
            Select Case uniqueOfResult.Count
                Case 0
                    'OK
                    fs = Convert.Status.Attribute.Ok
                Case 1
                    'Iba 1 hodnota - poznam hodnotu
                    fs = Items.First.Status
                Case Else
                    'nevhodnotene dokumenty
                    fs = Convert.Status.Attribute.Incomplete
            End Select
        End If
        Return fs
    End Function

#End Region

End Class

End Namespace

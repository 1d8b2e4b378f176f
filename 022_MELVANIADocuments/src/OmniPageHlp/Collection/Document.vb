' Ordered collection of files queued for OCR, each wrapped in a DocumentItem whose status records
' why it cannot be processed. Append validates a file as it is added, and the list overloads
' forward each entry to the single-name Append. Modify later stamps a status on every item still
' left at None. Each item keeps its position in _index, which Remove renumbers.
Imports MELVANIA.Documents.OmniPageHlp.Status

Namespace OmniPageHlp.Collection
Public Class Document

    Private _supportedFileTypes As List(Of String) = New List(Of String)
    Private _items As List(Of DocumentItem) = New List(Of DocumentItem)

#Region "Private Properties "

    Friend Sub New()
    End Sub

    Friend Sub New(ByVal supported As List(Of String))
        Me.SupportedFileTypes = supported
    End Sub

    Private Property SupportedFileTypes As List(Of String)
        Get
            Return _supportedFileTypes
        End Get
        Set(value As List(Of String))
            _supportedFileTypes = value
        End Set
    End Property

#End Region


#Region "Public Methods"

    Public ReadOnly Property Items() As List(Of DocumentItem)
        Get
            Return _items
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As DocumentItem
        Get
            Return _items(index)
        End Get
    End Property

    Public Sub Append(ByVal fn As String)
        If (Not String.IsNullOrEmpty(fn)) Then
            ' The new item's index equals its position, since Count is read before the add.
            Me.Items.Add(New DocumentItem(Me.Items.Count, fn, Attribute.None))
            ' Select Case True applies only the first failing check, so a missing file is never
            ' also tested for read-only or type. The type test compares the upper-cased extension
            ' with its dot, such as ".PDF", so the supported list must hold that form.
            Select Case True
                Case Not Me.Items.Last.FileInfo.Exists
                    Me.Items.Last.Modify(Attribute.ErrorFileNotExists)
                Case Me.Items.Last.FileInfo.IsReadOnly
                    Me.Items.Last.Modify(Attribute.ErrorFileReadOnly)
                Case Not SupportedFileTypes.Contains(Me.Items.Last.FileInfo.Extension.ToUpper)
                    Me.Items.Last.Modify(Attribute.NotSupported)
            End Select
        End If
    End Sub

    Public Sub Append(ByVal items As IEnumerable(Of String))
        If (items IsNot Nothing) Then
            For Each fn As String In items
                Me.Append(fn)
            Next
        End If
    End Sub

    Public Sub Append(ByVal items As ArrayList)
        If (items IsNot Nothing) Then
            For Each fn In items
                ' Entries that are not strings are skipped.
                If TypeOf fn Is String Then
                    Me.Append(fn.ToString)
                End If
            Next
        End If
    End Sub

    Public Sub Append(ByVal items As String())
        If (items IsNot Nothing) Then
            For Each fn As String In items
                Me.Append(fn)
            Next
        End If
    End Sub

    Public Sub Remove(ByVal index As Integer)
        Me.Items.RemoveAt(index)
        ' Reuses index as the loop variable to renumber every item after the removed one, so
        ' _index keeps matching the list position.
        For index = index To (Me.Items.Count - 1)
            Me.Items(index)._index = index
        Next
    End Sub

    Public Sub Clear()
        Me.Items.Clear()
    End Sub

#End Region

    Friend Sub Modify(fs As Attribute)
        ' Only items still at None change, so the validation errors set by Append are kept.
        Dim pending As List(Of DocumentItem) = Me.Items _
                .Where(Function(di)
                           Return di.FileStatus = Attribute.None
                       End Function).ToList
        For Each item As DocumentItem In pending
            item.Modify(fs)
        Next
    End Sub
End Class
End Namespace

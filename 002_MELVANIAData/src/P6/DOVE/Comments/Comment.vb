' Models a comment record mapped to table BV_KOMMBER, made of five parts: sender, recipient, due
' date, finisher and text. The comment owns its Id and Index and pushes them down. A changed Id
' becomes every part's reference id, and a changed Index becomes every part's index. A newly
' assigned part is stamped with the current Id and Index. Copy builds on each part's own Copy, and
' CompareTo delegates to CommentComparer.
Imports System.Data.Linq.Mapping
Imports MELVANIA.Data.Mapping
Imports MELVANIA.Data.Swift
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data.Digitize

Namespace P6.DOVE.Comments
<DebuggerDisplay("Sender={Sender.Value}, Recipient={Recipient.Value}, DueDate={DueDate.Value}")>
<Table(Name:="BV_KOMMBER")>
Public Class Comment
    Inherits Core.BindableBase
    Implements ICopyable(Of Comment)
    Implements ISubItem
    Implements IIndex
    Implements IComparable(Of Comment)

    ''' <summary>
    ''' Each new comment starts with a fresh GUID in format N (32 hex digits, no hyphens) as its
    ''' key, so new comments do not collide in practice.
    ''' </summary>
    Private _id As String = Guid.NewGuid().ToString("N")
    <Column(Name:="PKEY")>
    Public Property Id As String
        Get
            Return _id
        End Get
        Set(value As String)
            ' Propagation runs only when SetProperty returns True, so assigning the same Id again
            ' leaves the parts untouched.
            If SetProperty(_id, value) Then
                SubItem.SetReferenceId(_sender, value)
                SubItem.SetReferenceId(_Recipient, value)
                SubItem.SetReferenceId(_dueDate, value)
                SubItem.SetReferenceId(_finisher, value)
                SubItem.SetReferenceId(_text, value)
            End If
        End Set
    End Property

    Private _referenceId As String
    ''' <summary>
    ''' Unlike Id and Index, this value is not passed to the parts; they take the comment's Id as
    ''' their reference id.
    ''' </summary>
    Property ReferenceId As String Implements ISubItem.ReferenceId
        Get
            Return _referenceId
        End Get
        Set(value As String)
            SetProperty(_referenceId, value)
        End Set
    End Property

    Private _index As Integer
    Property Index As Integer Implements IIndex.Index
        Get
            Return _index
        End Get
        Set(value As Integer)
            If Me.SetProperty(_index, value) Then
                Data.Index.SetIndex(_sender, value)
                Data.Index.SetIndex(_Recipient, value)
                Data.Index.SetIndex(_dueDate, value)
                Data.Index.SetIndex(_finisher, value)
                Data.Index.SetIndex(_text, value)
            End If
        End Set
    End Property

    Private _sender As New SenderValue
    Property Sender As SenderValue
        Get
            Return _sender
        End Get
        Set(value As SenderValue)
            ' The new sender gets this comment's Id and Index so it stays linked; the sender it
            ' replaces is left as it was. The other part setters follow the same pattern.
            If Me.SetProperty(_sender, value) Then
                SubItem.SetReferenceId(value, Me.Id)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property

    Private _Recipient As New RecipientValue
    Property Recipient As RecipientValue
        Get
            Return _Recipient
        End Get
        Set(value As RecipientValue)
            If Me.SetProperty(_Recipient, value) Then
                SubItem.SetReferenceId(value, Me.Id)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property

    Private _dueDate As New DueDateValue
    Property DueDate As DueDateValue
        Get
            Return _dueDate
        End Get
        Set(value As DueDateValue)
            If Me.SetProperty(_dueDate, value) Then
                SubItem.SetReferenceId(value, Me.Id)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property

    Private _finisher As New Finisher
    Property Finisher As Finisher
        Get
            Return _finisher
        End Get
        Set(value As Finisher)
            If Me.SetProperty(_finisher, value) Then
                SubItem.SetReferenceId(value, Me.Id)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property

    Private _text As New CommentValue
    Property Text As CommentValue
        Get
            Return _text
        End Get
        Set(value As CommentValue)
            If Me.SetProperty(_text, value) Then
                SubItem.SetReferenceId(value, Me.Id)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property

    Public Function Copy() As Comment Implements ICopyable(Of Comment).Copy
        ' The copy gets a fresh Id from the field initializer. Each property setter then passes
        ' that new Id to the copied part through SubItem.SetReferenceId. Index is not copied and
        ' stays 0.
        Return New Comment With {.Sender = Sender.Copy, .Recipient = Recipient.Copy, .DueDate = DueDate.Copy, .Text = Text.Copy, .Finisher = Me.Finisher.Copy}
    End Function

    Public Function CompareTo(other As Comment) As Integer Implements IComparable(Of Comment).CompareTo
        ' Creates a new comparer on each call with the default SortDirection, Ascending.
        Dim comparer As New CommentComparer
        Return comparer.Compare(Me, other)
    End Function

End Class
End Namespace

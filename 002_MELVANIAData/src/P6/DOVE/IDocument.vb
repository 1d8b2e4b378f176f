' Contract for a DOVE document that combines change notification, disposal, equality, hierarchy
' membership and copying with its metadata. The members hold descriptive fields and classification
' values typed as Document's nested value classes. They also cover an attached file, assignments,
' comments, e-mail header data and workflow data. A DoVeHash and a bag of extended per-document
' properties complete the set.
Imports MELVANIA.Data.P6.DOVE.ExtendedDocumentPropertyCollection
Imports PO6DoVeHash

Namespace P6.DOVE
  Public Interface IDocument
    Inherits Global.System.ComponentModel.INotifyPropertyChanged
    Inherits IDisposable
    Inherits IEquatable(Of IDocument)
    Inherits IDataDocument
    Inherits Core.Collections.IHierarchicalItem(Of IDocument)
    Inherits ICopyable(Of IDocument)

#Region "Properties"
    Property Description As String
    Property DoVeMask As String
    Property Direction As Direction
    ReadOnly Property DirectionItemsSource As IEnumerable(Of Direction)
    ''' <summary>
    ''' Nullable, so a document can carry no date at all.
    ''' </summary>
    Property [Date] As Date?
    Property DateSources As ObjectModel.ObservableCollection(Of DateTime)
    Property State As Document.DocumentStateValue
    Property Category As Document.DocumentCategoryValue
    Property Area As Document.DocumentAreaValue
    Property DocumentType As Document.DocumentTypeValue
    Property ProcessingCode As String

    ReadOnly Property ExtendedProperties As IExtendedDocumentPropertyCollection

    Property Assignments As Assignments.AssignmentCollection
    Property Comments As Comments.CommentCollection

    Property File As IO.IFile
    Property OriginalFileName As String


    Property EmailDate As Date?
    Property EmailSubject As String
    Property EmailFrom As String
    ''' <summary>
    ''' These MaxLength limits are seen by LengthVerifier only when it is given this interface type,
    ''' because reflecting over an implementing class does not return attributes declared on
    ''' interface members.
    ''' </summary>
    <Global.System.ComponentModel.DataAnnotations.MaxLength(4000)>
    Property EmailTo As String
    <Global.System.ComponentModel.DataAnnotations.MaxLength(4000)>
    Property EmailCC As String
    <Global.System.ComponentModel.DataAnnotations.MaxLength(4000)>
    Property EmailBCC As String
    Property EmailUnsent As Short?
    ''' <summary>
    ''' Outlook-MessageID
    ''' </summary>
    <Global.System.ComponentModel.DataAnnotations.MaxLength(1000)>
    Property MessageId As String
    ''' <summary>
    ''' Outlook-Conversation-ID
    ''' </summary>
    Property ThreadID As String

    Property WorkflowSection As String
    ''' <summary>
    ''' Typed as a nested Document value class, like State, Category, Area and DocumentType.
    ''' </summary>
    Property WorkflowId As Document.DocumentWoflIdValue

    Property DoVeHash As DoVeHash
#End Region
  End Interface
End Namespace

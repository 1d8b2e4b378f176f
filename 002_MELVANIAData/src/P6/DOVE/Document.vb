' Holds one DOVE document record: its file, descriptive and email fields, workflow values,
' assignments, comments, child documents and extended properties. Most setters pass through
' SetProperty, and string values given to the four-argument overload are first checked by
' LengthVerifier. Every change notification ends in OnPropertyChanged, which clears the
' synchronized flag of the extended properties so their synchronization values can be regenerated
' later. Area, Category, State, Assignments and Comments are wired through SetNotifyProperty, so
' changes inside those objects can surface as changes of the owning property. Identity for Equals
' is a GUID that the constructor stores in the extended properties, and Data flattens children
' into "D" assignments on a copy before merging it into a DocumentDataSet.
Imports MELVANIA.Collections.GenericCompatibility
Imports MELVANIA.ComponentModel
Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.Data.P6.DOVE.Assignments
Imports MELVANIA.Data.P6.DOVE.Comments
Imports MELVANIA.Data.P6.DOVE.IDocumentCopyExtensions
Imports MELVANIA.IO
Imports MELVANIA.Data.Verification
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices

Namespace P6.DOVE
''' <summary>
''' The table name "DOVE" is reused as MainTableName when Data builds its dataset.
''' </summary>
<Table(Name:=NameOf(DOVE)), DebuggerDisplay("Description={Description}")>
Public Class Document
    Inherits BindableBase
    Implements IDocument, IDisposable

    ''' <summary>
    ''' Only the first call with disposing True releases anything; later calls fall through because
    ''' disposedValue is already set.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                ' Children are disposed and removed first, so the setter notifications below find
                ' no children and only touch this document's own synchronized flag.
                Children.DisposeAndClear
                Disposable.DisposeAndReset(File)
                Assignments?.Clear()
                Comments?.Clear()
                Description = Nothing
                [Date] = Nothing
                DateSources?.Clear()
                DateSources = Nothing
                Direction = Nothing
                ' The backing field is reset directly because DirectionItemsSource has no setter.
                _DirectionItemsSource = Nothing
                Area = Nothing
                Category = Nothing
                State = Nothing
                ProcessingCode = Nothing
                WorkflowId = Nothing
                WorkflowSection = Nothing
                DoVeMask = Nothing
                EmailSubject = Nothing
                EmailDate = Nothing
                EmailTo = Nothing
                EmailFrom = Nothing
                EmailUnsent = Nothing
                ' The field is reset directly, so no change notification is raised for DoVeHash.
                _doveHash = Nothing
                ' This must stay after the property resets above, because each of those setters
                ' raises OnPropertyChanged, which reads ExtendedProperties, and this line sets it
                ' to Nothing.
                _ExtendedProperties.Clear()
                _ExtendedProperties = Nothing
            End If
        End If
        ' This is set outside the disposing check, so Dispose(False) also marks the object as
        ' disposed without releasing anything.
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(disposing:=True)
    End Sub
    Private disposedValue As Boolean ' So ermitteln Sie überflüssige Aufrufe.

    ''' <summary>
    ''' This is the key under which each constructed document stores a new GUID, and Equals compares
    ''' documents by it.
    ''' </summary>
    Public Const ExtendedInternalIdPropertyName As String = "InternalId"

    ''' <summary>
    ''' This is shared by all documents and built from the IDocument type, and SetProperty looks up
    ''' limits in it by property name.
    ''' </summary>
    Public Shared ReadOnly LengthVerifier As New LengthVerifier(GetType(IDocument))

    ''' <summary>
    ''' Each instance gets a fresh GUID, so two separately constructed documents are not Equal
    ''' unless one's InternalId entry is overwritten. Area, Category, State, Assignments and
    ''' Comments are assigned through their setters so that SetNotifyProperty hooks their change
    ''' events. DocumentType and WorkflowId use plain SetProperty, so changes inside them are not
    ''' forwarded.
    ''' </summary>
    Public Sub New()
        _Children = New HierarchicalObservableCollection(Of IDocument)(Me)
        _ExtendedProperties = New ExtendedDocumentPropertyCollection From {{ExtendedInternalIdPropertyName, Guid.NewGuid()}}
        ' All Direction values are captured once, and the list is not refreshed later.
        _DirectionItemsSource = Enumeration.GetAll(Of Direction).ToList
        Me.Area = New DocumentAreaValue
        Me.Category = New DocumentCategoryValue
        Me.State = New DocumentStateValue
        Me.DocumentType = New DocumentTypeValue
        Me.Assignments = New AssignmentCollection
        Me.Comments = New CommentCollection
        Me.WorkflowId = New DocumentWoflIdValue
    End Sub

    ''' <summary>
    ''' The file name comes from the path that MELVANIA.IO.Stream.GetPath reports for the stream.
    ''' Description is left unset, unlike in the path constructor.
    ''' </summary>
    Public Sub New(stream As System.IO.Stream, mimeType As String)
        Me.New
        Me.File = New File(stream, mimeType)
        Me.OriginalFileName = System.IO.Path.GetFileName(MELVANIA.IO.Stream.GetPath(stream))
    End Sub

    Public Sub New(path As String)
        Me.New
        Me.File = New File(path)
        ' For example, the path "C:\in\scan.pdf" gives Description "scan" and OriginalFileName
        ' "scan.pdf".
        Me.Description = System.IO.Path.GetFileNameWithoutExtension(path)
        Me.OriginalFileName = System.IO.Path.GetFileName(path)
    End Sub

#Region "Document"

    Public Property Source As String Implements IDocument.Source

    Public ReadOnly Property Context As String = "P6.DOVE" Implements IDocument.Context

    Public Overloads Property Id As String Implements IDocument.Id
        Get
            Return _id
        End Get
        Set
            ' Only a real change reaches SubItem.SetReferenceId, which receives the Comments
            ' collection and the new id, so setting the same id again does nothing.
            If SetProperty(_id, Value) Then SubItem.SetReferenceId(Comments, Value)
        End Set
    End Property
    Private _id As String

    <DataSetMerger.Ignore>
    Public Overridable ReadOnly Property Data As DocumentDataSet Implements IDocument.Data
        Get
            ' A new dataset is built on each read, so callers get a snapshot rather than a live
            ' view.
            Dim dataSet As New DocumentDataSet With {.MainTableName = NameOf(DOVE)}
            ' With children, a copy is merged instead of Me, so this document's own Assignments
            ' and Children are left untouched.
            If Not Children.IsNullOrEmpty Then
                Dim factory As New DocumentFactory
                ' The copy is disposed after the merge, which clears its collections and file.
                Using document As IDocument = Me.Copy(factory)
                    For Each child As IDocument In Me.Children
                        ' Children with a blank Id are skipped. For example, children with ids
                        ' "17" and " " add only the assignment ("D", "17").
                        If Not String.IsNullOrWhiteSpace(child.Id) Then
                            document.Assignments.Add("D", child.Id)
                        End If
                    Next
                    ' Children are removed from the copy so the merge sees only the flattened
                    ' record, with children represented by the assignments.
                    document.Children.Clear()
                    dataSet.Merge(document)
                End Using
            Else
                dataSet.Merge(Me)
            End If
            Return dataSet
        End Get
    End Property

    ''' <summary>
    ''' Equality depends only on the InternalId GUID and ignores every other field. A missing key,
    ''' Guid.Empty on either side, or a Nothing other or its ExtendedProperties all return False, so
    ''' a document without a GUID is not equal even to itself.
    ''' </summary>
    Public Overloads Function Equals(other As IDocument) As Boolean Implements IEquatable(Of IDocument).Equals
        If other?.ExtendedProperties Is Nothing Then Return False
        Dim thisId As Guid
        If Me.ExtendedProperties.TryGetValue(ExtendedInternalIdPropertyName, thisId) AndAlso Not thisId = Nothing Then
            Dim otherId As Guid
            If other.ExtendedProperties.TryGetValue(ExtendedInternalIdPropertyName, otherId) AndAlso Not otherId = Nothing Then
                Return thisId = otherId
            End If
        End If
        Return False
    End Function

    Protected Overrides Sub OnPropertyChanged(e As PropertyChangedEventArgs)
        'If an extended property is changed the synchronization value has to be reset in the extended properties
        'This way we can ensure that synchronization values of extended properties are re generated at the last minute when saving
        If Not String.Equals(e.PropertyName, NameOf(IDocument.Description)) And Not String.Equals(e.PropertyName, NameOf(IDocument.Date)) Then
            ' When the document has children and is currently marked synchronized, the flag is
            ' cleared on the document and on every child. In all other cases, including when
            ' children exist but this flag is already False, only this document's flag is cleared.
            If Not Me.Children.IsNullOrEmpty AndAlso Me.ExtendedProperties.IsSynchronized Then
                Me.ExtendedProperties.IsSynchronized = False
                For Each child As IDocument In Me.Children
                    child.ExtendedProperties.IsSynchronized = False
                Next
            Else
                Me.ExtendedProperties.IsSynchronized = False
            End If
        End If
        MyBase.OnPropertyChanged(e)
    End Sub

    ''' <summary>
    ''' Objects hooked by SetNotifyProperty raise their changes here, and those changes are
    ''' re-raised under the owning property's name so OnPropertyChanged resets the synchronized
    ''' flag.
    ''' </summary>
    Private Sub PropertyChangedEventHandler(sender As Object, e As PropertyChangedEventArgs)
        ' HasValue notifications from Value objects are dropped, so one change to a value does not
        ' cause a second re-raise.
        If TypeOf sender Is Value AndAlso String.Equals(e.PropertyName, NameOf(Value.HasValue)) Then Exit Sub
        If sender Is Me.State Then
            OnPropertyChanged(New PropertyChangedEventArgs(NameOf(IDocument.State)))
        ElseIf sender Is Me.Category Then
            OnPropertyChanged(New PropertyChangedEventArgs(NameOf(IDocument.Category)))
        ElseIf sender Is Me.Area Then
            OnPropertyChanged(New PropertyChangedEventArgs(NameOf(IDocument.Area)))
        ElseIf sender Is Me.Assignments Then
            OnPropertyChanged(New PropertyChangedEventArgs(NameOf(IDocument.Assignments)))
        End If
    End Sub

    ''' <summary>
    ''' The handler is removed from the old object before storing and then added to whatever is
    ''' stored afterwards. A replaced object therefore stops forwarding changes, and an unchanged
    ''' value is re-hooked once rather than twice.
    ''' </summary>
    Private Shadows Function SetNotifyProperty(Of T As INotifyPropertyChanged)(ByRef storage As T, value As T,
                                                                               <CallerMemberName> Optional propertyName As String = Nothing) As Boolean
        PropertyChangedHandler.TryRemoveHandler(storage, AddressOf PropertyChangedEventHandler)
        Dim result As Boolean = SetProperty(storage, value, propertyName)
        PropertyChangedHandler.TryAddHandler(storage, AddressOf PropertyChangedEventHandler)
        Return result
    End Function

#End Region 'Document

#Region "Hierarchy"

    ReadOnly Property Parent As IDocument Implements IDocument.Parent
        Get
            Return _parent
        End Get
    End Property
    ''' <summary>
    ''' The field is typed Document, so SetParent must receive a Document or Nothing for the
    ''' conversion to succeed.
    ''' </summary>
    Private _parent As Document

    Friend Sub SetParent(parent As IDocument) Implements IHierarchicalItem(Of IDocument).SetParent
        _parent = parent
    End Sub

    ReadOnly Property Children As HierarchicalObservableCollection(Of IDocument)
        Get
            Return _Children
        End Get
    End Property
    ''' <summary>
    ''' The collection is created with this document as its owner in the constructor and is only
    ''' released by Dispose.
    ''' </summary>
    Private _Children As HierarchicalObservableCollection(Of IDocument)

    Private ReadOnly Property IHierarchicalItem_Children As ICollection(Of IDocument) Implements IHierarchicalItem(Of IDocument).Children
        Get
            Return Children
        End Get
    End Property

#End Region 'Hierarchy

#Region "IDocument"

#Region "File"

    Property File As IFile Implements IDocument.File
        Get
            Return _file
        End Get
        Set
            SetProperty(_file, Value)
        End Set
    End Property
    Private _file As IFile

#End Region 'File

#Region "ExtendedProperties"

    ReadOnly Property ExtendedProperties As IExtendedDocumentPropertyCollection Implements IDocument.ExtendedProperties
        Get
            Return _ExtendedProperties
        End Get
    End Property
    Private _ExtendedProperties As IExtendedDocumentPropertyCollection

#End Region 'ExtendedProperties

#Region "DoVeHash"

    ''' <summary>
    ''' The value object is stored as given, and no change handler is attached to it.
    ''' </summary>
    Public Property DoVeHash As PO6DoVeHash.DoVeHash Implements IDocument.DoVeHash
        Get
            Return _doveHash
        End Get
        Set
            SetProperty(_doveHash, Value)
        End Set
    End Property
    Private _doveHash As PO6DoVeHash.DoVeHash

#End Region 'DoVeHash


#Region "Description"

    Public Property Description As String Implements IDocument.Description, Global.MELVANIA.Data.IDocument.Description
        Get
            Return _description
        End Get
        Set
            SetProperty(_description, Value)
        End Set
    End Property
    Private _description As String

#End Region 'Description

#Region "DoVeMask"

    Public Property DoVeMask As String Implements IDocument.DoVeMask
        Get
            Return _doveMask
        End Get
        Set
            SetProperty(_doveMask, Value)
        End Set
    End Property
    Private _doveMask As String

#End Region 'DoVeMask

#Region "DateSources"

    ''' <summary>
    ''' The backing field is initialized at declaration, so this is not Nothing until Dispose or a
    ''' caller sets it to Nothing.
    ''' </summary>
    Public Property DateSources As ObservableCollection(Of Date) Implements IDocument.DateSources
        Get
            Return _dateSources
        End Get
        Set
            SetProperty(_dateSources, Value)
        End Set
    End Property
    Private _dateSources As New ObservableCollection(Of Date)

#End Region 'DateSources

#Region "Direction"

    ''' <summary>
    ''' Changes to Date, like changes to Description, do not clear the synchronized flag in
    ''' OnPropertyChanged.
    ''' </summary>
    Public Property [Date] As Date? Implements IDocument.Date
        Get
            Return _date
        End Get
        Set
            SetProperty(_date, Value)
        End Set
    End Property
    Private _date As Date?
    Public ReadOnly Property DirectionItemsSource As IEnumerable(Of Direction) Implements IDocument.DirectionItemsSource
        Get
            Return _DirectionItemsSource
        End Get
    End Property
    Private _DirectionItemsSource As IEnumerable(Of Direction)
    ''' <summary>
    ''' Any Direction can be stored, and the setter does not check it against DirectionItemsSource.
    ''' </summary>
    Public Property Direction As Direction Implements IDocument.Direction
        Get
            Return _direction
        End Get
        Set
            SetProperty(_direction, Value)
        End Set
    End Property
    Private _direction As Direction

#End Region 'Direction

#Region "Area"

    ''' <summary>
    ''' Assignment goes through SetNotifyProperty, so edits inside the area value surface as an
    ''' "Area" change.
    ''' </summary>
    Public Property Area As DocumentAreaValue Implements IDocument.Area
        Get
            Return _area
        End Get
        Set
            SetNotifyProperty(_area, Value)
        End Set
    End Property
    Private _area As DocumentAreaValue

#End Region 'Area

#Region "Category"

    Public Property Category As DocumentCategoryValue Implements IDocument.Category
        Get
            Return _category
        End Get
        Set
            SetNotifyProperty(_category, Value)
        End Set
    End Property
    Private _category As DocumentCategoryValue

#End Region 'Category

#Region "State"

    Public Property State As DocumentStateValue Implements IDocument.State
        Get
            Return _state
        End Get
        Set
            SetNotifyProperty(_state, Value)
        End Set
    End Property
    Private _state As DocumentStateValue

#End Region 'State

#Region "DocumentType"

    ''' <summary>
    ''' A plain SetProperty is used here, so changes made inside the stored DocumentTypeValue raise
    ''' no "DocumentType" notification, and only replacing the object does.
    ''' </summary>
    Public Property DocumentType As DocumentTypeValue Implements IDocument.DocumentType
        Get
            Return _documentType
        End Get
        Set
            SetProperty(_documentType, Value)
        End Set
    End Property
    Private _documentType As DocumentTypeValue

#End Region 'DocumentType

#Region "ProcessingCode"

    Public Property ProcessingCode As String Implements IDocument.ProcessingCode
        Get
            Return _processingCode
        End Get
        Set
            SetProperty(_processingCode, Value)
        End Set
    End Property
    Private _processingCode As String

#End Region 'ProcessingCode

#Region "Assignments"

    ''' <summary>
    ''' Changes inside the collection are forwarded as an "Assignments" change by
    ''' PropertyChangedEventHandler.
    ''' </summary>
    Public Property Assignments As AssignmentCollection Implements IDocument.Assignments
        Get
            Return _assignments
        End Get
        Set
            SetNotifyProperty(_assignments, Value)
        End Set
    End Property
    Private _assignments As AssignmentCollection

#End Region 'Assignments

#Region "OriginalFileName"

    Public Property OriginalFileName As String Implements IDocument.OriginalFileName
        Get
            Return _originalFileName
        End Get
        Set
            SetProperty(_originalFileName, Value)
        End Set
    End Property
    Private _originalFileName As String

#End Region 'OriginalFileName

#Region "Email Properties"

    Public Property EmailSubject As String Implements IDocument.EmailSubject
        Get
            Return _emailSubject
        End Get
        Set
            SetProperty(_emailSubject, Value)
        End Set
    End Property
    Private _emailSubject As String

    Public Property EmailDate As Date? Implements IDocument.EmailDate
        Get
            Return _emailDate
        End Get
        Set
            SetProperty(_emailDate, Value)
        End Set
    End Property
    Private _emailDate As Date?

    Public Property EmailTo As String Implements IDocument.EmailTo
        Get
            Return _emailTo
        End Get
        Set
            SetProperty(_emailTo, Value)
        End Set
    End Property
    Private _emailTo As String

    Public Property EmailCC As String Implements IDocument.EmailCc
        Get
            Return _emailCC
        End Get
        Set
            SetProperty(_emailCC, Value)
        End Set
    End Property
    Private _emailCC As String

    Public Property EmailBCC As String Implements IDocument.EmailBcc
        Get
            Return _emailBCC
        End Get
        Set
            SetProperty(_emailBCC, Value)
        End Set
    End Property
    Private _emailBCC As String

    Public Property EmailFrom As String Implements IDocument.EmailFrom
        Get
            Return _emailFrom
        End Get
        Set
            SetProperty(_emailFrom, Value)
        End Set
    End Property
    Private _emailFrom As String

    Public Property EmailUnsent As Short? Implements IDocument.EmailUnsent
        Get
            Return _emailUnsent
        End Get
        Set
            SetProperty(_emailUnsent, Value)
        End Set
    End Property
    Private _emailUnsent As Short?

#End Region 'Email Properties

#Region "Document Relationship Properties"

    Public Property MessageId As String Implements IDocument.MessageId
        Get
            Return _messageId
        End Get
        Set
            SetProperty(_messageId, Value)
        End Set
    End Property
    Private _messageId As String

    ''' <summary>
    ''' The Column attribute maps this property to THREADID.
    ''' </summary>
    <Column(Name:="THREADID")>
    Public Property ThreadID As String Implements IDocument.ThreadId
        Get
            Return _threadId
        End Get
        Set
            ' The name is passed explicitly, so the notification and the length lookup use
            ' "ThreadId" rather than the member name "ThreadID".
            SetProperty(_threadId, Value, "ThreadId")
        End Set
    End Property
    Private _threadId As String

#End Region 'Document Relationship Properties

#Region "Workflow"

    Public Property WorkflowId As DocumentWoflIdValue Implements IDocument.WorkflowId
        Get
            Return _workflowId
        End Get
        Set
            ' Like DocumentType, this uses plain SetProperty, so changes inside the value object
            ' are not forwarded.
            SetProperty(_workflowId, Value)
        End Set
    End Property
    Private _workflowId As DocumentWoflIdValue

    Public Property WorkflowSection As String Implements IDocument.WorkflowSection
        Get
            Return _workflowSection
        End Get
        Set
            SetProperty(_workflowSection, Value)
        End Set
    End Property
    Private _workflowSection As String

#End Region 'Workflow

#Region "Comments"

    Public Property Comments As CommentCollection Implements IDocument.Comments
        Get
            Return _comments
        End Get
        Set
            ' The handler is attached here, but PropertyChangedEventHandler has no branch for
            ' Comments, so its inner changes are not re-raised.
            SetNotifyProperty(_comments, Value)
        End Set
    End Property
    Private _comments As CommentCollection

#End Region 'Comments

#Region "ICopyable(Of IDocument)"

    Public Function Copy() As IDocument Implements ICopyable(Of IDocument).Copy
        ' New factories are created on each call, and the work is delegated to the Copy extension
        ' in IDocumentCopyExtensions.
        Return Me.Copy(New DocumentFactory, New FileFactory)
    End Function

#End Region 'ICopyable(Of IDocument)

#End Region 'IDocument

#Region "Verification"

    ''' <summary>
    ''' Only String values are checked. When TryVerifyValue succeeds, its verified string replaces
    ''' the value before storing. When it fails, the original value is stored unchanged. Other types
    ''' go straight to the base implementation.
    ''' </summary>
    Public Overrides Function SetProperty(Of T)(ByRef storage As T, value As T, equalityComparer As IEqualityComparer(Of T), <CallerMemberName> Optional propertyName As String = Nothing) As Boolean
        If GetType(T) Is GetType(String) Then
            Dim valueString As String = Convert.ToString(value)
            Dim verifiedString As String = Nothing
            If LengthVerifier.TryVerifyValue(valueString, propertyName, verifiedString) Then
                ' The cast back to T is always a String-to-String conversion, because this branch
                ' runs only when T is String.
                value = CTypeDynamic(Of T)(verifiedString)
            End If
        End If
        Return MyBase.SetProperty(storage, value, equalityComparer, propertyName)
    End Function

#End Region 'Verification

#Region "Types"

    ''' <summary>
    ''' This wraps a Value for the area and maps it to table BEREICH. Strings convert to it
    ''' explicitly and it converts back to String implicitly.
    ''' </summary>
    <Table(Name:="BEREICH")>
    Public Class DocumentAreaValue
        Inherits Value
        Implements ICopyable(Of DocumentAreaValue), IDocumentAreaValue

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(value As String)
            MyBase.New(value)
        End Sub

        Public Shared Narrowing Operator CType(value As String) As DocumentAreaValue
            Return New DocumentAreaValue(value)
        End Operator

        ''' <summary>
        ''' The conversion uses ToString, so a Nothing item throws instead of yielding Nothing.
        ''' </summary>
        Public Shared Widening Operator CType(item As DocumentAreaValue) As String
            Return item.ToString
        End Operator

        ''' <summary>
        ''' An empty value is copied as an empty instance rather than as a wrapped Value, so
        ''' HasValue is preserved in the copy.
        ''' </summary>
        Public Overloads Function Copy() As DocumentAreaValue
            If HasValue Then
                Return New DocumentAreaValue(Value)
            Else
                Return New DocumentAreaValue
            End If
        End Function

        ''' <summary>
        ''' Both interface Copy members delegate here, so a copy is built the same way through any
        ''' interface.
        ''' </summary>
        Private Function ICopyable_Copy() As DocumentAreaValue Implements ICopyable(Of DocumentAreaValue).Copy
            Return Copy()
        End Function

        Private Function IDocumentAreaValue_Copy() As DocumentAreaValue Implements IDocumentAreaValue.Copy
            Return Copy()
        End Function
    End Class

    ''' <summary>
    ''' This follows the same pattern as DocumentAreaValue but maps to table KATEG.
    ''' </summary>
    <Table(Name:="KATEG")>
    Public Class DocumentCategoryValue
        Inherits Value
        Implements ICopyable(Of DocumentCategoryValue), IDocumentCategoryValue

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(value As String)
            MyBase.New(value)
        End Sub

        Public Shared Narrowing Operator CType(value As String) As DocumentCategoryValue
            Return New DocumentCategoryValue(value)
        End Operator

        Public Shared Widening Operator CType(item As DocumentCategoryValue) As String
            Return item.ToString
        End Operator

        Public Overloads Function Copy() As DocumentCategoryValue
            If HasValue Then
                Return New DocumentCategoryValue(Value)
            Else
                Return New DocumentCategoryValue
            End If
        End Function

        Private Function ICopyable_Copy() As DocumentCategoryValue Implements ICopyable(Of DocumentCategoryValue).Copy
            Return Copy()
        End Function

        Private Function IDocumentCategoryValue_Copy() As DocumentCategoryValue Implements IDocumentCategoryValue.Copy
            Return Copy()
        End Function
    End Class

    ''' <summary>
    ''' This follows the same pattern as DocumentAreaValue but maps to table BELEGART.
    ''' </summary>
    <Table(Name:="BELEGART")>
    Public Class DocumentTypeValue
        Inherits Value
        Implements ICopyable(Of DocumentTypeValue), IDocumentTypeValue

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(value As String)
            MyBase.New(value)
        End Sub

        Public Shared Narrowing Operator CType(value As String) As DocumentTypeValue
            Return New DocumentTypeValue(value)
        End Operator

        Public Shared Widening Operator CType(item As DocumentTypeValue) As String
            Return item.ToString
        End Operator

        Public Overloads Function Copy() As DocumentTypeValue
            If HasValue Then
                Return New DocumentTypeValue(Value)
            Else
                Return New DocumentTypeValue
            End If
        End Function

        Private Function ICopyable_Copy() As DocumentTypeValue Implements ICopyable(Of DocumentTypeValue).Copy
            Return Copy()
        End Function

        Private Function IDocumentTypeValue_Copy() As DocumentTypeValue Implements IDocumentTypeValue.Copy
            Return Copy()
        End Function
    End Class

    ''' <summary>
    ''' This maps to table WOFLID and, unlike its sibling value types, has no Copy member.
    ''' </summary>
    <Table(Name:="WOFLID")>
    Public Class DocumentWoflIdValue
        Inherits Value

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(value As String)
            MyBase.New(value)
        End Sub

        Public Shared Narrowing Operator CType(value As String) As DocumentWoflIdValue
            Return New DocumentWoflIdValue(value)
        End Operator

        Public Shared Widening Operator CType(item As DocumentWoflIdValue) As String
            Return item.ToString
        End Operator
    End Class

    ''' <summary>
    ''' This follows the same pattern as DocumentAreaValue but maps to table STATUS, and Document
    ''' forwards its inner changes as "State".
    ''' </summary>
    <Table(Name:="STATUS")>
    Public Class DocumentStateValue
        Inherits Value
        Implements ICopyable(Of DocumentStateValue), IDocumentStateValue

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(value As String)
            MyBase.New(value)
        End Sub

        Public Shared Narrowing Operator CType(value As String) As DocumentStateValue
            Return New DocumentStateValue(value)
        End Operator

        Public Shared Widening Operator CType(item As DocumentStateValue) As String
            Return item.ToString
        End Operator

        Public Overloads Function Copy() As DocumentStateValue
            If HasValue Then
                Return New DocumentStateValue(Value)
            Else
                Return New DocumentStateValue
            End If
        End Function

        Private Function ICopyable_Copy() As DocumentStateValue Implements ICopyable(Of DocumentStateValue).Copy
            Return Copy()
        End Function

        Private Function IDocumentStateValue_Copy() As DocumentStateValue Implements IDocumentStateValue.Copy
            Return Copy()
        End Function
    End Class

#End Region 'Types

End Class
End Namespace

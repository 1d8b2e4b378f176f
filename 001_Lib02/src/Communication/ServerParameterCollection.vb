' Builds named, typed request parameters that callers attach to a DataSet before it goes to a
' service operation. Each collection keeps its values in two private dictionaries that map a name
' to a (declared type, value) pair. AppendServerParameters passes one dictionary's entries to
' DataFacadeRequest.AddServerParam and copies the other's values onto the extended properties of a
' named main table. The typed properties on the nested classes read and write these dictionaries
' through GetParameter and SetParameter, so an entry exists only once a value has been set, and
' getter fallbacks are never sent. Collections combine with +, which builds a composite that
' forwards the append to every leaf collection it holds. The private base constructors let only
' the types nested here derive from the class.
Imports Lib04.Query
Imports Lib04.Common

Namespace Communication

    ''' <summary>
    ''' Abstract base for every parameter collection. The nested subclasses are the only concrete
    ''' types, and each exposes its parameters as properties stored in the shared dictionaries
    ''' below.
    ''' </summary>
    Public MustInherit Class ServerParameterCollection
        ' ----------------------------------------
        ' ServerParameter categories / use cases
        ' ----------------------------------------
        ' 1) all PROCs / Services
        ' 2) special request cases for
        '   a) Sort + Filter for Open (Visi)
        '   b) additional information for Write (Log)
        '   c) info for template document selection (additional info)

        Private _mainTableProperties As Dictionary(Of String, Tuple(Of Type, Object)) = New Dictionary(Of String, Tuple(Of Type, Object))
        ''' <summary>
        ''' Entries here are sent one by one as server parameters. The main-table dictionary above
        ''' is instead written onto the main table's extended properties. Both map a name to (type
        ''' recorded at set time, value), and both start empty.
        ''' </summary>
        Private _serverParameters As Dictionary(Of String, Tuple(Of Type, Object)) = New Dictionary(Of String, Tuple(Of Type, Object))

        ''' <summary>
        ''' The constructor is private, so only types nested inside this class can call it. Outside
        ''' code cannot subclass the collection.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Base append step, run by every leaf collection. Each server parameter is passed with its
        ''' recorded type and value. After that, the main-table properties are written, but only
        ''' when a main table is named and found.
        ''' </summary>
        Public Overridable Sub AppendServerParameters(ds As DataSet, Optional mainTableName As String = Nothing)
            ' Entries are appended in dictionary order. A key holding Nothing, for example a
            ' constructor argument passed as Nothing, is still present and is still passed on.
            For Each k In _serverParameters
                DataFacadeRequest.AddServerParam(ds, k.Key, k.Value.Item1, k.Value.Item2)
            Next
            ' An empty table name or a Nothing DataSet skips the main table. DataTableCollection's
            ' string indexer returns Nothing for an unknown table name, so in that case the
            ' main-table properties are silently dropped.
            Dim c As DataTable = If(Not String.IsNullOrEmpty(mainTableName) AndAlso ds IsNot Nothing, ds.Tables(mainTableName), Nothing)
            If c IsNot Nothing Then
                For Each t In _mainTableProperties
                    ' Only the value is written, and the recorded type is discarded. An existing
                    ' extended property with the same key is overwritten.
                    c.ExtendedProperties(t.Key) = t.Value.Item2
                Next
            End If
        End Sub

#Region "Composite Server Parameters"

        ''' <summary>
        ''' A Nothing operand returns the other operand unchanged, so Nothing + Nothing gives
        ''' Nothing. When neither operand is Nothing, a new composite wraps both operands without
        ''' copying their dictionaries. Later changes to either operand are therefore seen when the
        ''' composite appends.
        ''' </summary>
        Public Overloads Shared Operator +(arg0 As ServerParameterCollection, arg1 As ServerParameterCollection) As ServerParameterCollection
            If arg0 Is Nothing Then
                Return arg1
            ElseIf arg1 Is Nothing Then
                Return arg0
            Else
                Return New CompositeServerParameterCollection(arg0, arg1)
            End If
        End Operator

        ''' <summary>
        ''' Container with no parameters of its own. Its override does not call the base append, so
        ''' its own dictionaries are never sent. Only the leaf collections reached through its
        ''' children are sent.
        ''' </summary>
        Public Class CompositeServerParameterCollection
            Inherits ServerParameterCollection

            ''' <summary>
            ''' Never Nothing after construction. Individual elements may be Nothing; they are
            ''' skipped during traversal.
            ''' </summary>
            Private _children As ServerParameterCollection()

            Public Sub New(ParamArray children As ServerParameterCollection())
                ' A Nothing ParamArray becomes an empty array, so GetDescendants can read the
                ' array's Length without a null check.
                _children = If(children, New ServerParameterCollection() {})
            End Sub

            ''' <summary>
            ''' Flattens nested composites breadth-first, one array of children per queue entry.
            ''' Leaves in a layer are yielded before any leaf of a deeper composite. Example: (a +
            ''' b) + c gives the children [composite(a, b), c]; the first pass yields c and queues
            ''' [a, b], and the second pass yields a, then b. The final order is c, a, b.
            ''' </summary>
            Private Iterator Function GetDescendants() As IEnumerable(Of ServerParameterCollection)
                ' The queue is seeded before the loop, and the loop tests its condition only at
                ' the end. The first Dequeue therefore always has an item.
                Dim q As New Queue(Of ServerParameterCollection())
                q.Enqueue(_children)
                Do
                    Dim layer = q.Dequeue
                    For i As Integer = 0 To layer.Length - 1
                        Dim c = layer(i)
                        ' A nested composite is never yielded itself. Its children array is queued
                        ' and expanded in a later pass.
                        If TypeOf c Is CompositeServerParameterCollection Then
                            q.Enqueue(DirectCast(c, CompositeServerParameterCollection)._children)
                        ElseIf c IsNot Nothing Then
                            Yield c
                        End If
                    Next
                Loop While q.Count > 0
            End Function

            ''' <summary>
            ''' Runs each leaf's own append in traversal order. Main-table properties are written by
            ''' key, so for a key shared by several leaves the value from the leaf visited last
            ''' remains. In the (a + b) + c example, that is b.
            ''' </summary>
            Public Overrides Sub AppendServerParameters(ds As DataSet, Optional mainTableName As String = Nothing)
                For Each child In GetDescendants()
                    child.AppendServerParameters(ds, mainTableName)
                Next
            End Sub

        End Class

#End Region

#Region "Service Operation specific Server Parameters"

        ' ...currently there is no generic impact on any service operation

        Public Class GetDocumentParameterCollection
            Inherits ServerParameterCollection

            ''' <summary>
            ''' No parameterless constructor exists. EmbeddedTransaction is always stored, even as
            ''' False, so embeddedTrans is always sent.
            ''' </summary>
            Public Sub New(embeddedTransaction As Boolean)
                Me.EmbeddedTransaction = embeddedTransaction
            End Sub
            Public Sub New(embeddedTransaction As Boolean, suppressFIProcessing As Boolean)
                Me.EmbeddedTransaction = embeddedTransaction
                Me.SuppressFIProcessing = suppressFIProcessing
            End Sub
            Public Sub New(embeddedTransaction As Boolean, suppressFIProcessing As Boolean, ignoreExternalResource As Boolean)
                Me.EmbeddedTransaction = embeddedTransaction
                Me.SuppressFIProcessing = suppressFIProcessing
                Me.IgnoreExternalResource = ignoreExternalResource
            End Sub

            Public Property EmbeddedTransaction As Boolean
                Get
                    Return GetParameter(Of Boolean)(_serverParameters, "embeddedTrans", False)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_serverParameters, "embeddedTrans", value)
                End Set
            End Property

            ''' <summary>
            ''' The getter reports True when the key is unset. No constructor sets this property, so
            ''' ExclLockRequired is sent only after an explicit assignment.
            ''' </summary>
            Public Property ExclusiveLockRequired As Boolean
                Get
                    Return GetParameter(Of Boolean)(_serverParameters, "ExclLockRequired", True)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_serverParameters, "ExclLockRequired", value)
                End Set
            End Property

            Public Property SuppressFIProcessing As Boolean
                Get
                    Return GetParameter(Of Boolean)(_serverParameters, "sfip", False)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_serverParameters, "sfip", value)
                End Set
            End Property

            ''' <summary>
            ''' Like the other flags, the False fallback stays local. The "no cmis" entry is
            ''' appended only once a value has been assigned.
            ''' </summary>
            Public Property IgnoreExternalResource As Boolean
                Get
                    Return GetParameter(Of Boolean)(_serverParameters, "no cmis", False)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_serverParameters, "no cmis", value)
                End Set
            End Property

        End Class

        ''' <summary>Only contains all parameters supported for "New" document and resource document operation calls</summary>
        ''' <remarks></remarks>
        Public MustInherit Class NewDocumentParameterCollection
            Inherits ServerParameterCollection

            ''' <summary>
            ''' Private constructor, so only the classes nested below can derive from this class.
            ''' </summary>
            Private Sub New()
            End Sub

            ' specialized parameter: Filter and sort (combined QueryDescriptior) for the required "open" service
            ' see also Lib08.Sort+FilterClientSpec.vb
            Public Class PatternFilter
                Inherits NewDocumentParameterCollection

                Public Sub New()
                    MyBase.New()
                End Sub

                ''' <param name="queryDescriptor">Is true for e.g. "VisiOps.OpenDocument" and VisiOps.OpenResource calls</param>
                Public Sub New(queryDescriptor As QueryDescriptor)
                    Me.QueryDescriptor = queryDescriptor
                End Sub

                ''' <summary>
                ''' Base parameters are appended first, then the filter information, and only when a
                ''' QueryDescriptor is present.
                ''' </summary>
                Public Overrides Sub AppendServerParameters(ds As DataSet, Optional mainTableName As String = Nothing)
                    MyBase.AppendServerParameters(ds, mainTableName)
                    If Me.QueryDescriptor IsNot Nothing Then
                        DataFacadeRequest.AddFilterInfo(ds, Me.QueryDescriptor)
                    End If
                End Sub

                ''' <summary>
                ''' Plain auto-property, not kept in the dictionaries. It reaches the request only
                ''' through the AddFilterInfo call in AppendServerParameters.
                ''' </summary>
                Public Property QueryDescriptor As QueryDescriptor

            End Class

            ''' <summary>
            ''' Stores its key under "PatternPKey" and its context under "OriginTargetContext". It
            ''' shares the IPatternPKey contract with the resource-document variant, so callers can
            ''' set either one the same way.
            ''' </summary>
            Public Class PatternPKey
                Inherits NewDocumentParameterCollection
                Implements IPatternPKey

                Public Sub New()
                    MyBase.New()
                End Sub

                Public Sub New(pKey As String)
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String)
                    Me.PKey = pKey
                    Me.Description = description
                End Sub

                Public Property Description As String
                    Get
                        ' An unset description reads as Nothing. Assigning Nothing still creates
                        ' the key, with a Nothing value.
                        Return GetParameter(Of String)(_serverParameters, "Description", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "Description", value)
                    End Set
                End Property

                Public Property OriginTargetContext As String Implements IPatternPKey.OriginTargetContext
                    Get
                        Return GetParameter(Of String)(_serverParameters, "OriginTargetContext", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "OriginTargetContext", value)
                    End Set
                End Property

                Public Property PKey As String Implements IPatternPKey.PKey
                    Get
                        Return GetParameter(Of String)(_serverParameters, "PatternPKey", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "PatternPKey", value)
                    End Set
                End Property

            End Class

            ''' <summary>Can only be used for DataPool.NewDocument() calls or streaming upload</summary>
            ''' <remarks>Do not instantiate it directly. Use OperationWrapper.EndNewDocument(de) or OperationWrapperReimpl.EndNewDocument(de, Nothing) for instantiating it</remarks>
            Public NotInheritable Class SuppressCheck4Pattern
                Inherits NewDocumentParameterCollection
                Public Sub New()
                    MyBase.New()
                    ' This is the only parameter, stored from construction on. Because it is set
                    ' explicitly, "stl" = True is always appended.
                    SetParameter(Of Boolean)(_serverParameters, "stl", True)
                    ' -- all properties have default / start properties
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Common shape of the two PatternPKey classes. Each keeps these values in its own
        ''' server-parameter dictionary under the same keys.
        ''' </summary>
        Public Interface IPatternPKey
            Property OriginTargetContext As String
            Property PKey As String
        End Interface

        ''' <summary>
        ''' Base class for the resource-document variants. It holds description, original file name,
        ''' data references and the pattern-selection flag as server parameters. It is abstract with
        ''' private constructors, so only the nested classes can instantiate it.
        ''' </summary>
        Public MustInherit Class NewResourceDocumentParameterCollection
            Inherits ServerParameterCollection

            Private Sub New()
            End Sub

            ' Old root condition: should allow also call without SeleName 
            Private Sub New(description As String, originalFileName As String)
                ' Both values are stored even when Nothing. The keys are then present with a
                ' Nothing value.
                Me.Description = description
                Me.OriginalFileName = originalFileName
            End Sub

            Private Sub New(description As String, originalFileName As String, dataReferences As List(Of DataReference))
                Me.Description = description
                Me.OriginalFileName = originalFileName
                ' DataReferences is Overridable, so a subclass override runs here during base
                ' construction. PatternSelectorCriteria relies on this to derive its reference
                ' context.
                Me.DataReferences = dataReferences
            End Sub

            Private Sub New(description As String, originalFileName As String, dataReferences As DataReference())
                ' A Nothing array stays Nothing instead of becoming an empty list. Otherwise the
                ' array is copied into a new list.
                Me.New(description, originalFileName, If(dataReferences Is Nothing, Nothing, dataReferences.ToList))
            End Sub

            ''' <summary>
            ''' Builds one DataReference per id, all sharing refContext. Example: Convert("ctx",
            ''' "a", "b") gives two references, ("ctx", "a") and ("ctx", "b"). An empty or Nothing
            ''' context, a Nothing array, or zero ids all return Nothing instead of an empty list.
            ''' </summary>
            Protected Shared Function Convert(refContext As String, ParamArray refIds As String()) As List(Of DataReference)
                ' OrElse short-circuits, so refIds.Length is evaluated only after refIds has been
                ' checked against Nothing.
                If Not (Not String.IsNullOrEmpty(refContext) AndAlso refIds IsNot Nothing) OrElse refIds.Length = 0 Then
                    Return Nothing
                Else
                    Return refIds.Select(Function(refId) New DataReference(refContext, refId)).ToList
                End If
            End Function

            Public Overridable Property DataReferences As List(Of DataReference)
                Get
                    ' The stored list is returned as is, not a copy. Changes a caller makes to it
                    ' are seen at append time.
                    Return GetParameter(Of List(Of DataReference))(_serverParameters, "References", DirectCast(Nothing, List(Of DataReference)))
                End Get
                Set(value As List(Of Lib04.Common.DataReference))
                    SetParameter(Of List(Of DataReference))(_serverParameters, "References", value)
                End Set
            End Property

            Public Overridable Property Description As String
                Get
                    Return GetParameter(Of String)(_serverParameters, "Description", DirectCast(Nothing, String))
                End Get
                Set(value As String)
                    SetParameter(Of String)(_serverParameters, "Description", value)
                End Set
            End Property

            Public Property OriginalFileName As String
                Get
                    Return GetParameter(Of String)(_serverParameters, "OriginalFileName", DirectCast(Nothing, String))
                End Get
                Set(value As String)
                    SetParameter(Of String)(_serverParameters, "OriginalFileName", value)
                End Set
            End Property

            Public Property PatternSelection As Boolean
                Get
                    Return GetParameter(Of Boolean)(_serverParameters, "PatternSelection", False)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_serverParameters, "PatternSelection", value)
                End Set
            End Property

            ' specialized parameter: Filter and sort (combined QueryDescriptior) for the required "open" service
            ' see also Lib08.Sort+FilterClientSpec.vb
            Public Class PatternFilter
                Inherits NewResourceDocumentParameterCollection

                Public Sub New()
                    MyBase.New()
                End Sub

                ''' <param name="queryDescriptor">Is true for e.g. "VisiOps.OpenDocument" and VisiOps.OpenResource calls</param>
                Public Sub New(queryDescriptor As QueryDescriptor)
                    Me.QueryDescriptor = queryDescriptor
                End Sub

                ''' <summary>
                ''' Ids are turned into references via Convert before the base constructor stores
                ''' them. An empty context or empty id list therefore stores References as Nothing.
                ''' </summary>
                Public Sub New(queryDescriptor As QueryDescriptor, description As String, originalFileName As String, refContext As String, ParamArray refIds As String())
                    MyBase.New(description, originalFileName, Convert(refContext, refIds))
                    Me.QueryDescriptor = queryDescriptor
                End Sub

                Public Sub New(queryDescriptor As QueryDescriptor, description As String, originalFileName As String, ParamArray dataReferences As DataReference())
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.QueryDescriptor = queryDescriptor
                End Sub

                Public Sub New(queryDescriptor As QueryDescriptor, description As String, originalFileName As String, dataReferences As List(Of DataReference))
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.QueryDescriptor = queryDescriptor
                End Sub

                ''' <summary>
                ''' Same order as the non-resource PatternFilter: the base parameters first, then
                ''' the filter info when a QueryDescriptor is set.
                ''' </summary>
                Public Overrides Sub AppendServerParameters(ds As DataSet, Optional mainTableName As String = Nothing)
                    MyBase.AppendServerParameters(ds, mainTableName)
                    If Me.QueryDescriptor IsNot Nothing Then
                        DataFacadeRequest.AddFilterInfo(ds, Me.QueryDescriptor)
                    End If
                End Sub

                Public Property QueryDescriptor As QueryDescriptor

            End Class

            Public Class PatternPKey
                Inherits NewResourceDocumentParameterCollection
                Implements IPatternPKey

                Public Sub New()
                    MyBase.New()
                End Sub

                Public Sub New(pKey As String)
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String, originalFileName As String, refContext As String, ParamArray refIds As String())
                    MyBase.New(description, originalFileName, Convert(refContext, refIds))
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String, originalFileName As String, ParamArray dataReferences As DataReference())
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String, originalFileName As String, dataReferences As List(Of DataReference))
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.PKey = pKey
                End Sub

                ''' <summary>
                ''' Forwards to the base property unchanged, so the value lives under the same
                ''' "Description" key.
                ''' </summary>
                Public Overrides Property Description As String
                    Get
                        Return MyBase.Description
                    End Get
                    Set(value As String)
                        MyBase.Description = value
                    End Set
                End Property

                Public Property OriginTargetContext As String Implements IPatternPKey.OriginTargetContext
                    Get
                        Return GetParameter(Of String)(_serverParameters, "OriginTargetContext", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "OriginTargetContext", value)
                    End Set
                End Property

                Public Property PKey As String Implements IPatternPKey.PKey
                    Get
                        Return GetParameter(Of String)(_serverParameters, "PatternPKey", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "PatternPKey", value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Differs from PatternPKey in storing the key under "PS_PKey" instead of
            ''' "PatternPKey". It does not implement IPatternPKey and has no OriginTargetContext.
            ''' </summary>
            Public Class PatternSelectorPKey
                Inherits NewResourceDocumentParameterCollection

                Public Sub New()
                    MyBase.New()
                End Sub

                Public Sub New(pKey As String)
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String, originalFileName As String, refContext As String, ParamArray refIds As String())
                    MyBase.New(description, originalFileName, Convert(refContext, refIds))
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String, originalFileName As String, ParamArray dataReferences As DataReference())
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.PKey = pKey
                End Sub

                Public Sub New(pKey As String, description As String, originalFileName As String, dataReferences As List(Of DataReference))
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.PKey = pKey
                End Sub

                Public Property PKey As String
                    Get
                        Return GetParameter(Of String)(_serverParameters, "PS_PKey", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "PS_PKey", value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Carries the criteria for selecting a pattern: a file extension, a reference context,
            ''' the references and the pattern-selection flag. The stored reference context either
            ''' follows the first data reference or, once assigned explicitly, stays fixed.
            ''' </summary>
            Public Class PatternSelectorCriteria
                Inherits NewResourceDocumentParameterCollection

                ''' <summary>
                ''' Becomes True on the first explicit CriterionRefContext assignment, including an
                ''' assignment of Nothing. From then on, DataReferences no longer rewrites the
                ''' context.
                ''' </summary>
                Private _customDefinedCriterionRefContext As Boolean = False

                Public Sub New()
                    MyBase.New()
                End Sub

                Public Sub New(criterionFileExtension As String, criterionRefContext As String, originalFileName As String, patternSelection As Boolean, ParamArray refIds As String())
                    ' Chains to the six-argument constructor with description set to Nothing. A
                    ' "Description" entry with a Nothing value is therefore still stored.
                    Me.New(criterionFileExtension, criterionRefContext, originalFileName, Nothing, patternSelection, refIds)
                End Sub

                Public Sub New(criterionFileExtension As String, originalFileName As String, description As String)
                    MyBase.New(description, originalFileName)
                    Me.CriterionFileExtension = criterionFileExtension
                End Sub

                ''' <summary>
                ''' The base constructor used here does not set references. References are created
                ''' only when criterionRefContext is non-empty; otherwise neither References nor the
                ''' context is stored.
                ''' </summary>
                Public Sub New(criterionFileExtension As String, criterionRefContext As String, originalFileName As String, description As String, patternSelection As Boolean, ParamArray refIds As String())
                    MyBase.New(description, originalFileName)
                    If Not String.IsNullOrEmpty(criterionRefContext) Then
                        ' Assigning the context first marks it as caller-defined, so the reference
                        ' assignment that follows cannot replace it.
                        Me.CriterionRefContext = criterionRefContext
                        ' MyBase skips this class's override and writes the list directly. The
                        ' context just stored is kept even though Convert already stamps every
                        ' reference with it.
                        MyBase.DataReferences = Convert(criterionRefContext, refIds)
                    End If
                    Me.CriterionFileExtension = criterionFileExtension
                    Me.PatternSelection = patternSelection
                End Sub

                Public Sub New(criterionFileExtension As String, originalFileName As String, description As String, ParamArray dataReferences As DataReference())
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.CriterionFileExtension = criterionFileExtension
                End Sub

                Public Sub New(criterionFileExtension As String, originalFileName As String, description As String, patternSelection As Boolean, ParamArray dataReferences As DataReference())
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.CriterionFileExtension = criterionFileExtension
                    Me.PatternSelection = patternSelection
                End Sub

                Public Sub New(criterionFileExtension As String, originalFileName As String, description As String, dataReferences As List(Of DataReference))
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.CriterionFileExtension = criterionFileExtension
                End Sub

                Public Sub New(criterionFileExtension As String, originalFileName As String, description As String, patternSelection As Boolean, dataReferences As List(Of DataReference))
                    MyBase.New(description, originalFileName, dataReferences)
                    Me.CriterionFileExtension = criterionFileExtension
                    Me.PatternSelection = patternSelection
                End Sub

                Public Property CriterionFileExtension As String
                    Get
                        Return GetParameter(Of String)(_serverParameters, "PS_Crit_FileExtension", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "PS_Crit_FileExtension", value)
                    End Set
                End Property

                Public Property CriterionRefContext As String
                    Get
                        Return GetParameter(Of String)(_serverParameters, "PS_Crit_RefContext", DirectCast(Nothing, String))
                    End Get
                    Set(value As String)
                        SetParameter(Of String)(_serverParameters, "PS_Crit_RefContext", value)
                        _customDefinedCriterionRefContext = True
                    End Set
                End Property

                ''' <summary>
                ''' Assigning references, including through a base constructor, also stores the
                ''' first reference's context as the criterion context. This happens only until the
                ''' context has been set explicitly.
                ''' </summary>
                Public Overrides Property DataReferences As List(Of DataReference)
                    Get
                        Return MyBase.DataReferences
                    End Get
                    Set(value As List(Of DataReference))
                        MyBase.DataReferences = value
                        If Not _customDefinedCriterionRefContext Then
                            ' A Nothing or empty list stores a Nothing context, which keeps the
                            ' key present. Example: references ("ctx", "a") and ("other", "b")
                            ' store "ctx".
                            SetParameter(Of String)(_serverParameters, "PS_Crit_RefContext", If(value Is Nothing OrElse value.Count = 0, Nothing, value(0).Context))
                        End If
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Properties in Parameter collections"

        ''' <summary>
        ''' Untyped read. Object is assignable from any recorded type, so any stored value is
        ''' returned, and a missing key gives Nothing.
        ''' </summary>
        Protected Function GetParameter(parameters As Dictionary(Of String, Tuple(Of Type, Object)), parameterName As String) As Object
            Return GetParameter(Of Object)(parameters, parameterName, Nothing)
        End Function

        ''' <summary>
        ''' Returns the fallback when the name is empty, the key is missing, or the recorded type
        ''' cannot be assigned to TParameter. Example: a value stored with SetParameter(Of Boolean)
        ''' reads back through GetParameter(Of Object), but GetParameter(Of String) returns the
        ''' fallback.
        ''' </summary>
        Protected Function GetParameter(Of TParameter)(parameters As Dictionary(Of String, Tuple(Of Type, Object)), parameterName As String, Optional fallbackValue As TParameter = Nothing) As TParameter
            If Not String.IsNullOrEmpty(parameterName) AndAlso parameters.ContainsKey(parameterName) Then
                Dim tuple = parameters(parameterName)
                ' The check uses the type recorded at set time, which is the generic argument
                ' given to SetParameter. The runtime type of the value is not checked, so a
                ' Nothing value stored as String passes for String.
                If GetType(TParameter).IsAssignableFrom(tuple.Item1) Then
                    Return CType(tuple.Item2, TParameter)
                Else
                    Return fallbackValue
                End If
            Else
                Return fallbackValue
            End If
        End Function

        ''' <summary>
        ''' An empty or Nothing name is ignored without error. Otherwise the entry is added or
        ''' replaced together with the newly recorded type, so a later set under another type
        ''' changes what GetParameter accepts.
        ''' </summary>
        Protected Sub SetParameter(Of TParameter)(parameters As Dictionary(Of String, Tuple(Of Type, Object)), parameterName As String, value As TParameter)
            If Not String.IsNullOrEmpty(parameterName) Then
                Dim tuple = New Tuple(Of Type, Object)(GetType(TParameter), value)
                If parameters.ContainsKey(parameterName) Then
                    parameters(parameterName) = tuple
                Else
                    parameters.Add(parameterName, tuple)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mixes both dictionaries: EmbeddedTransaction goes out as a server parameter, while
        ''' Comment is written onto the main table. The comment is only written when
        ''' AppendServerParameters receives a main table name that exists in the DataSet.
        ''' </summary>
        Public Class WriteDocumentParameterCollection
            Inherits ServerParameterCollection

            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(embeddedTransaction As Boolean)
                Me.EmbeddedTransaction = embeddedTransaction
            End Sub
            Public Sub New(comment As String)
                Me.Comment = comment
            End Sub

            Public Sub New(embeddedTransaction As Boolean, comment As String)
                Me.EmbeddedTransaction = embeddedTransaction
                Me.Comment = comment
            End Sub

            ''' <summary>
            ''' Stored in the main-table dictionary, so the comment is written as the main table's
            ''' "Comment" extended property, not as a server parameter.
            ''' </summary>
            Public Property Comment As String
                Get
                    Return GetParameter(Of String)(_mainTableProperties, "Comment", DirectCast(Nothing, String))
                End Get
                Set(value As String)
                    SetParameter(Of String)(_mainTableProperties, "Comment", value)
                End Set
            End Property

            Public Property EmbeddedTransaction As Boolean
                Get
                    Return GetParameter(Of Boolean)(_serverParameters, "embeddedTrans", False)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_serverParameters, "embeddedTrans", value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Adds the major-release flag, which is also a main-table property, on top of the comment
        ''' and transaction settings.
        ''' </summary>
        Public Class WriteResourceDocumentParameterCollection
            Inherits WriteDocumentParameterCollection

            Public Sub New()
                MyBase.New()
            End Sub

            Public Sub New(comment As String, isMajorRelease As Boolean)
                MyBase.New(comment)
                Me.IsMajorRelease = isMajorRelease
            End Sub

            Public Sub New(embeddedTransaction As Boolean, comment As String, isMajorRelease As Boolean)
                MyBase.New(embeddedTransaction, comment)
                Me.IsMajorRelease = isMajorRelease
            End Sub

            ''' <summary>
            ''' Reads True when unset, but that fallback is not sent. IsMajor reaches the main table
            ''' only through the constructors that take isMajorRelease or through an explicit
            ''' assignment.
            ''' </summary>
            Public Property IsMajorRelease As Boolean
                Get
                    Return GetParameter(Of Boolean)(_mainTableProperties, "IsMajor", True)
                End Get
                Set(value As Boolean)
                    SetParameter(Of Boolean)(_mainTableProperties, "IsMajor", value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace

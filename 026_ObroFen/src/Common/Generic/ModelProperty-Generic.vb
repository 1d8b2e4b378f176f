' Holds a typed current value and original value for one model column, with change tracking. The
' Current setter raises an event only when the shared comparer reports a difference, and only
' while refreshing or when the property is writable. AcceptChanges copies current into original,
' and RejectChanges writes original back through the setter. Refresh and Update set the Refreshing
' flag so they can write past the read-only check. The object-typed overrides cast to TProperty
' and forward to the typed members, and related properties are gathered by asking observers to add
' them to a list wrapped in the nested event-args class.
Imports System.ComponentModel
Imports ObroFen.Common.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace Common.Generic
''' <summary>
''' Base implementation of ModelProperty of Generic type for dynamic type interacting b/w GUI
''' and tables.
''' </summary>
Partial Public Class ModelProperty(Of TProperty)
    Inherits Common.ModelProperty

    ''' <summary>
    ''' Decides value equality for change detection, for emptiness and for Equals; it is set once
    ''' per TProperty in the shared constructor.
    ''' </summary>
    Friend Shared ReadOnly _comparer As Func(Of TProperty, TProperty, Boolean)

    Shared Sub New()
        ' A fresh one-element array holds the default of TProperty (Nothing for reference types,
        ' zero-filled for value types), which gives EmptyValue without a New constraint.
        EmptyValue = CType(Array.CreateInstance(GetType(TProperty), 1).GetValue(0), TProperty)
        ' The delegate GetRelatedModelProperties passes to InvokeObservers to call each observer.
        _invokeOnRelatedPropertyRequest = Sub(observer As IRelatedPropertyRequestObserver(Of TProperty), mp As Common.ModelProperty, e As RelatedModelPropertyRequestEventArgs) observer.OnRelatedPropertyRequest(mp, e)
        _comparer = CommonFunctions.GetDefaultComparer(Of TProperty)()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of ModelProperty
    ''' </summary>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal column As ModelColumn(Of TProperty))
        ' Without a column, one named Current with EmptyValue as its default is built. Current and
        ' original both start at the column's default, or at EmptyValue when no column was given.
        MyBase.New(If(column, New ModelColumn(Of TProperty)("Current", EmptyValue)))
        _original = If(column Is Nothing, EmptyValue, column.DefaultValue)
        _current = _original
    End Sub

    Public Overrides Function Duplicate() As Common.ModelProperty
        Return New ModelProperty(Of TProperty, TProperty)(Column, Me)
    End Function

    Public Shared ReadOnly Property DefaultComparer As Func(Of TProperty, TProperty, Boolean)
        Get
            Return ModelProperty(Of TProperty)._comparer
        End Get
    End Property

#Region "IEditableModelProperty Implementation"

    Public NotOverridable Overrides Sub AcceptChanges()
        ' The args capture the old original and the current value before the assignment, so the
        ' event reports both.
        Dim args As New ComponentModel.PropertyChangedEventArgs(Of TProperty)("Original", _original, _current)

        _original = _current
        OnOriginalChanged(args)
    End Sub

    Public Overridable Property Current As TProperty
        Get
            Return _current
        End Get
        Set(ByVal value As TProperty)
            ' Refreshing lets Refresh and Update write even when IsReadOnly is set; other writes
            ' to a read-only property are dropped without notice.
            If Refreshing OrElse Not IsReadOnly Then
                ' A value equal per _comparer causes no assignment and no event, and leaves
                ' ErrorText untouched.
                If Not _comparer.Invoke(value, _current) Then
                    Dim args As New ComponentModel.PropertyChangedEventArgs(Of TProperty)("Current", _current, value)

                    _current = value
                    OnCurrentChanged(args)
                    ' A real change clears any error text after listeners have seen the event.
                    ErrorText = Nothing
                End If
            End If
        End Set
    End Property

    Protected Overrides Property CurrentCore As Object
        Get
            Return _current
        End Get
        Set(ByVal value As Object)
            ' Routes through Current so the read-only, comparer and event rules apply; CType
            ' throws if value cannot convert to TProperty.
            Current = CType(value, TProperty)
        End Set
    End Property

    Protected Overrides Property CurrentCore(ByVal mulId As String) As Object
        Get
            Return _current
        End Get
        Set(ByVal value As Object)
            ' mulId is ignored, so this behaves like the parameterless overload.
            Current = CType(value, TProperty)
        End Set
    End Property

    Public Overrides Function Equals(ByVal value As Object) As Boolean
        Try
            ' A ModelProperty matches only by reference, a TProperty or Nothing is compared with
            ' current through _comparer, and anything else is asked to compare itself with
            ' current. Any exception gives False.
            If TypeOf value Is Common.ModelProperty Then
                Return value Is Me
            ElseIf TypeOf value Is TProperty OrElse value Is Nothing Then
                Return _comparer.Invoke(_current, CType(value, TProperty))
            Else
                Return value.Equals(_current)
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns an array of related ModelPropertyCore objects of the current model property having state as given in.
    ''' </summary>
    ''' <param name="state">Only gives those properties having state same as given parameter.</param>
    ''' <returns>an array of related ModelPropertyCore objects having state same as given state</returns>
    Public Overrides NotOverridable Function GetRelatedModelProperties(ByVal state As DataRowState) As Common.ModelProperty()
        Dim relatedModelProperties As New List(Of RelatedModelProperty(Of TProperty))
        Dim args As New RelatedModelPropertyRequestEventArgs(relatedModelProperties)

        ' Observers append matches through args.Add into relatedModelProperties, the same list
        ' read below.
        InvokeObservers(Of IRelatedPropertyRequestObserver(Of TProperty), RelatedModelPropertyRequestEventArgs)(Me, args, _invokeOnRelatedPropertyRequest)
        If relatedModelProperties.Count = 0 Then
            Return {}
        End If
        ' State is treated as flags: passing Added Or Modified keeps each related property whose
        ' State has either bit.
        Return relatedModelProperties.Where(
            Function(relatedModelProperty As RelatedModelProperty(Of TProperty)) (relatedModelProperty.State And state) <> 0
        ).Select(
            Function(relatedModelProperty As RelatedModelProperty(Of TProperty)) CType(relatedModelProperty, Common.ModelProperty)
        ).ToArray
    End Function

    Public Overridable Overloads Sub Initialize(ByVal current As TProperty, ByVal original As TProperty)
        ' Sets both fields directly, with no event and no read-only check.
        _current = current
        _original = original
    End Sub

    Public Overrides Sub Initialize(ByVal value As Common.ModelProperty)
        ' A value of any other generic type is ignored without notice.
        If TypeOf value Is ModelProperty(Of TProperty) Then
            With DirectCast(value, ModelProperty(Of TProperty))
                Initialize(._current, ._original)
            End With
        End If
    End Sub

    Public Overrides Sub Initialize(ByVal current As Object, ByVal original As Object)
        _current = CType(current, TProperty)
        _original = CType(original, TProperty)
    End Sub

    Public Overrides ReadOnly Property IsEmpty As Boolean
        Get
            ' Compared against the column's default, not EmptyValue: a column defaulting to 5
            ' reports empty while current is 5.
            Return _comparer.Invoke(DirectCast(_column, ModelColumn(Of TProperty)).DefaultValue, _current)
        End Get
    End Property

    Public Overrides ReadOnly Property IsOriginalEmpty As Boolean
        Get
            Return _comparer.Invoke(DirectCast(_column, ModelColumn(Of TProperty)).DefaultValue, _original)
        End Get
    End Property

    Public Overridable ReadOnly Property Original As TProperty
        Get
            Return _original
        End Get
    End Property

    Protected Overrides ReadOnly Property OriginalCore As Object
        Get
            Return _original
        End Get
    End Property

    Protected Overrides ReadOnly Property OriginalCore(ByVal mulId As String) As Object
        Get
            Return _original
        End Get
    End Property

    Public NotOverridable Overrides ReadOnly Property PropertyType As System.Type
        Get
            Return GetType(TProperty)
        End Get
    End Property

    Public Overridable Overloads Sub Refresh(ByVal current As TProperty, ByVal original As TProperty)
        Try
            ' Original is set first, without an event; then the Current setter raises an event
            ' only if the value differs. Finally clears Refreshing even if a handler throws.
            Me.Refreshing = True
            _original = original
            Me.Current = current
        Finally
            Me.Refreshing = False
        End Try
    End Sub

    Public Overrides Sub Refresh(ByVal current As Object, ByVal original As Object)
        Try
            Me.Refreshing = True
            _original = CType(original, TProperty)
            Me.Current = CType(current, TProperty)
        Finally
            Me.Refreshing = False
        End Try
    End Sub

    Public NotOverridable Overrides Sub RejectChanges()
        ' Goes through the setter, so on a read-only property outside a refresh nothing reverts
        ' and no event fires.
        Current = _original
    End Sub

    Public Overridable Sub Update(ByVal value As TProperty, ByVal mulId As String, ByVal version As DataRowVersion)
        Try
            Me.Refreshing = True
            _original = value
            ' Original always takes value, but current does only when version has the Current bit.
            ' Example: Original (256) And Current (512) is 0, so only original changes, while
            ' Default (1536) includes 512 and updates both.
            If (version And DataRowVersion.Current) = DataRowVersion.Current Then Current = value
        Finally
            Me.Refreshing = False
        End Try
    End Sub

    Protected NotOverridable Overrides Sub UpdateCore(ByVal value As Object, ByVal mulId As String, ByVal version As DataRowVersion)
        ' CType throws when value cannot convert to TProperty; mulId is passed through to Update.
        Dim newValue As TProperty = CType(value, TProperty)

        Update(newValue, mulId, version)
    End Sub

#End Region

    ''' <summary>
    ''' Hidden from IntelliSense; it wraps the caller's list so Add appends straight into it, which
    ''' is how observers hand results back to GetRelatedModelProperties.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Class RelatedModelPropertyRequestEventArgs
        Inherits EventArgs

        Private ReadOnly _relatedModelProperties As List(Of RelatedModelProperty(Of TProperty))

        Public Sub New(ByVal relatedModelProperties As List(Of RelatedModelProperty(Of TProperty)))
            _relatedModelProperties = relatedModelProperties
        End Sub

        Public Sub Add(ByVal relatedModelProperty As RelatedModelProperty(Of TProperty))
            _relatedModelProperties.Add(relatedModelProperty)
        End Sub
    End Class

End Class
End Namespace

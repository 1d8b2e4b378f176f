' Presents a property of one type as another by wrapping an inner property and passing its values
' through the column's converter, or a plain cast when there is none. Writes to Current are
' converted back and pushed into the inner property. The wrapper observes the inner property for
' Current and Original changes, and observes an optional effective property for constraints, error
' text, selection and read-only state. When no effective property is set, the inner property fills
' that role. Disposal detaches this wrapper from both observed properties.
Imports System.Runtime.CompilerServices
Imports ObroFen.ComponentModel
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Common.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace Common.Generic

    Partial Public Class ModelProperty(Of TOuterProperty, TInnerProperty)
        Inherits ModelProperty(Of TOuterProperty)
        Implements IModelPropertyObserver

        ''' <summary>
        ''' One comparer is shared per closed generic type. The observer handlers use it to skip
        ''' updates whose converted value has not changed.
        ''' </summary>
        Shared Sub New()
            _comparer = GetDefaultComparer(Of TOuterProperty)()
        End Sub

#Region "Constructors"
        ''' <summary>
        ''' innerProperty must not be Nothing, because its Original and Current are read right after
        ''' it is attached.
        ''' </summary>
        Public Sub New(column As ModelColumn, innerProperty As ModelProperty(Of TInnerProperty))
            MyBase.New(column)
            SetInnerProperty(innerProperty)

            ' HasConverter has to be set before the Convert calls below, since GetConverter only
            ' looks at the column when this flag is True.
            HasConverter = TypeOf column Is ModelColumn(Of TOuterProperty, TInnerProperty) AndAlso DirectCast(column, ModelColumn(Of TOuterProperty, TInnerProperty)).Converter IsNot Nothing

            _original = Convert(innerProperty.Original)
            _current = Convert(innerProperty.Current)
        End Sub

#End Region

        ''' <summary>
        ''' Unsubscribes from both observed properties so they stop calling back into a disposed
        ''' wrapper.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If _innerProperty IsNot Nothing Then
                _innerProperty.RemoveObserver(Me)
            End If
            If _effectiveProperty IsNot Nothing Then
                _effectiveProperty.RemoveObserver(Me)
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' EffectiveProperty falls back to the inner property, so the inner property's events pass
        ''' this check only while no effective property is assigned. Once one is assigned, the inner
        ''' property's events are dropped.
        ''' </summary>
        Private Sub IModelPropertyObserver_OnConstraintChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of PatConstants.enumConstraints)) Implements IModelPropertyObserver.OnConstraintChanged
            If mp Is EffectiveProperty Then
                OnConstraintsChanged(e.Copy(mp))
            End If
        End Sub

        ''' <summary>
        ''' Assigning through MyBase.Current skips this class's Current setter, so the value is not
        ''' written back to the inner property it just came from.
        ''' </summary>
        Private Sub IModelPropertyBaseObserver_OnCurrentChanged(mp As ModelProperty, e As PropertyChangedEventArgs) Implements IModelPropertyBaseObserver.OnCurrentChanged
            Dim v = Convert(_innerProperty.Current)
            If Not _comparer(v, _current) Then
                MyBase.Current = v
            End If
        End Sub

        ''' <summary>
        ''' Disposing the observed property also disposes this wrapper.
        ''' </summary>
        Private Sub IModelPropertyBaseObserver_OnDisposed(mp As ModelProperty) Implements IModelPropertyBaseObserver.OnDisposed
            Dispose()
        End Sub

        Private Sub IModelPropertyObserver_OnErrorTextChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of String)) Implements IModelPropertyObserver.OnErrorTextChanged
            If mp Is EffectiveProperty Then
                OnErrorTextChanged(e.Copy(mp))
            End If
        End Sub

        ''' <summary>
        ''' The incoming event arguments describe inner-typed values, so new arguments are built
        ''' from the old and new converted values. The field is updated before the event is raised,
        ''' so handlers read the new value.
        ''' </summary>
        Private Sub IModelPropertyObserver_OnOriginalChanged(mp As ModelProperty, e As PropertyChangedEventArgs) Implements IModelPropertyObserver.OnOriginalChanged
            Dim origNew = Convert(_innerProperty.Original)
            If Not _comparer(origNew, _original) Then
                e = New PropertyChangedEventArgs(Of TOuterProperty)("Original", _original, origNew)
                _original = origNew
                OnOriginalChanged(e)
            End If
        End Sub

        Private Sub IModelPropertyObserver_OnSelectedChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of Boolean)) Implements IModelPropertyObserver.OnSelectedChanged
            If mp Is EffectiveProperty Then
                OnSelectedChanged(e.Copy(mp))
            End If
        End Sub

        Private Sub IModelPropertyObserver_OnValidationMessageChangedChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of String)) Implements IModelPropertyObserver.OnValidationMessageChangedChanged
            ' ignored, ValidationMessage is always the one fome the Effective Property
        End Sub

#Region "Properties"
        ''' <summary>
        ''' The flags are combined with Or. For example, Required set here and ReadOnly set on the
        ''' effective property yield both. The setter stores only this wrapper's own flags, so flags
        ''' coming from the effective property cannot be cleared from here.
        ''' </summary>
        Public Overrides Property Constraints As PatConstants.enumConstraints
            Get
                Return MyBase.Constraints Or EffectiveProperty.Constraints
            End Get
            Set(value As PatConstants.enumConstraints)
                MyBase.Constraints = value
            End Set
        End Property

        ''' <summary>
        ''' Without a converter the value is cast through Object, so TInnerProperty must be castable
        ''' to TOuterProperty.
        ''' </summary>
        Protected Function Convert(value As TInnerProperty) As TOuterProperty
            Dim converter = GetConverter()
            If converter Is Nothing Then
                Return CType(CObj(value), TOuterProperty)
            End If

            Return converter.Convert(Me, value)
        End Function

        ''' <summary>
        ''' The inner property's current value is handed to the converter so it can fold the outer
        ''' value into the existing inner value.
        ''' </summary>
        Protected Function ConvertBack(value As TOuterProperty, currentValue As TInnerProperty) As TInnerProperty
            Dim converter = GetConverter()
            If converter Is Nothing Then
                Return CType(CObj(value), TInnerProperty)
            End If
            Return converter.ConvertBack(Me, value, currentValue)
        End Function

        Public Overrides Property Current As TOuterProperty
            Get
                Return MyBase.Current
            End Get
            Set(value As TOuterProperty)

                ' The base value is set first. When the inner property later reports its change,
                ' the handler compares the converted value with _current and, for a value that
                ' converts back and forth unchanged, finds nothing to do.
                Me.SuspendEvents()
                Try
                    MyBase.Current = value
                    _innerProperty.Current = ConvertBack(value, _innerProperty.Current)
                Finally
                    Me.ResumeEvents()
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Either the <see cref="_effectiveProperty"/> or the <see cref="_innerProperty"/>.
        ''' </summary>
        Friend Property EffectiveProperty As ModelProperty
            Get
                ' While _effectiveProperty is Nothing, all delegated state comes from the inner
                ' property.
                Return If(_effectiveProperty, _innerProperty)
            End Get
            Set(value As ModelProperty)
                If value Is _effectiveProperty Then
                    Return
                End If
                ' All four values are read through EffectiveProperty, so they are captured before
                ' the switch and compared afterwards. Assigning Nothing reverts to the inner
                ' property, which stays observed through SetInnerProperty.
                Dim oldConstraints = Me.Constraints
                Dim oldErrorText = Me.ErrorText
                Dim oldSelected = Me.Selected
                Dim oldValidationMessage = Me.ValidationMessage

                If _effectiveProperty IsNot Nothing Then
                    _effectiveProperty.RemoveObserver(Me)
                End If

                _effectiveProperty = value

                If value IsNot Nothing Then
                    value.AddObserver(Me)
                End If

                Dim newConstraints = Me.Constraints
                Dim newErrorText = Me.ErrorText
                Dim newSelected = Me.Selected
                Dim newValidationMessage = Me.ValidationMessage

                ' An event is raised only for each value that actually differs. For example, if
                ' the old source had Selected False and the new one True, only SelectedChanged is
                ' raised.
                If oldConstraints <> newConstraints Then
                    OnConstraintsChanged(New PropertyChangedEventArgs(Of PatConstants.enumConstraints)("Constraints", oldConstraints, newConstraints))
                End If
                If oldErrorText <> newErrorText Then
                    OnErrorTextChanged(New PropertyChangedEventArgs(Of String)("ErrorText", oldErrorText, newErrorText))
                End If

                If oldSelected <> newSelected Then
                    OnSelectedChanged(New PropertyChangedEventArgs(Of Boolean)("Selected", oldSelected, newSelected))
                End If

                If oldValidationMessage <> newValidationMessage Then
                    OnValidationMessageChanged(New PropertyChangedEventArgs(Of String)("ValidationMessage", oldValidationMessage, newValidationMessage))
                End If

            End Set
        End Property

        ''' <summary>
        ''' Error text is not stored here; reads and writes go straight to the effective property.
        ''' </summary>
        Public Overrides Property ErrorText As String
            Get
                Return EffectiveProperty.ErrorText
            End Get
            Set(value As String)
                EffectiveProperty.ErrorText = value
            End Set
        End Property

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetConverter() As IValueConverter(Of TInnerProperty, TOuterProperty)
            ' The type test against the generic column happens once in the constructor, so this
            ' path avoids repeating the cast check on every conversion.
            If Not HasConverter Then
                Return Nothing
            Else
                Return DirectCast(Column, ModelColumn(Of TOuterProperty, TInnerProperty)).Converter
            End If
        End Function

        ''' <summary>
        ''' A value of any other type is ignored without error. A matching one shares its inner
        ''' property, and its inner values are converted again with this instance's converter.
        ''' </summary>
        Public Overrides Sub Initialize(value As ModelProperty)
            If TypeOf value Is ModelProperty(Of TOuterProperty, TInnerProperty) Then
                With DirectCast(value, ModelProperty(Of TOuterProperty, TInnerProperty))
                    SetInnerProperty(._innerProperty)
                    MyBase.Initialize(Convert(._innerProperty.Current), Convert(._innerProperty.Original))
                End With
            End If

        End Sub

        Public Overrides ReadOnly Property InnerProperty As ModelProperty
            Get
                Return _innerProperty
            End Get
        End Property

        ''' <summary>
        ''' The old observer registration is removed before the new one is added, so switching inner
        ''' properties never leaves two subscriptions. Passing Nothing only detaches.
        ''' </summary>
        Protected Sub SetInnerProperty(innerProperty As ModelProperty(Of TInnerProperty))
            If _innerProperty IsNot Nothing Then
                _innerProperty.RemoveObserver(Me)
            End If
            _innerProperty = innerProperty
            If innerProperty IsNot Nothing Then
                innerProperty.AddObserver(Me)
            End If
        End Sub

        Public Overrides Property IsReadOnly As Boolean
            Get
                ' The property counts as read-only if either the effective property or this
                ' wrapper is marked read-only.
                Return EffectiveProperty.IsReadOnly OrElse MyBase.IsReadOnly
            End Get
            Set(value As Boolean)
                MyBase.IsReadOnly = value
            End Set
        End Property

        Public Overrides Property Selected As Boolean
            Get
                Return EffectiveProperty.Selected
            End Get
            Set(value As Boolean)
                EffectiveProperty.Selected = value
            End Set
        End Property

        Public Overrides Property ServiceProvider As IServiceProvider
            Get
                Return MyBase.ServiceProvider
            End Get
            Protected Friend Set(value As IServiceProvider)

                ' The guard compares against the stored field, so assigning the same provider
                ' again does nothing.
                If value IsNot _serviceProvider Then
                    MyBase.ServiceProvider = value
                    Dim converter = GetConverter()
                    ' Values converted in the constructor may have been produced without a service
                    ' provider. They are reconverted here into the fields directly, so no change
                    ' events are raised.
                    If converter IsNot Nothing AndAlso converter.ServiceProviderRequired Then
                        _original = Convert(InnerProperty.Original)
                        _current = Convert(InnerProperty.Current)
                    End If
                End If
            End Set
        End Property
#End Region

    End Class

End Namespace

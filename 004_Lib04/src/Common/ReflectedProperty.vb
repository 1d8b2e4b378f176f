Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports Lib04.Collections
Imports System.Reflection
Imports System.Reflection.Emit
Imports System.Text
Imports System.Text.RegularExpressions
Imports Lib04.Common.Enums.Enums
Imports Lib04.Common.Delegates.Delegates
Imports Lib04.Interfaces
Imports Lib04.EventArgs

Namespace Common
    <TypeConverter(GetType(ComponentModel.ReflectedPropertyConverter))>
    Partial Public Class ReflectedProperty
        Implements IPropertyTypeProvider

        ''' <summary>
        ''' -1 means the property is bound to no correspondence language and stays attached whatever
        ''' language index is current. Any value of 0 or more binds it to that one language.
        ''' </summary>
        <DefaultValue(-1)>
        Private _correspondenceLanguageIndex As Integer = -1
        ' The name used to identify or 'link' the properties of several objects
        ' if for example sevaral instances of the same object types must be handled
        ' but only one object of this type at a time. 
        Private _propertyName As String
        ' The status attached means that this ReflectedProperty is one of the currently active ReflectedProperties.
        Private _propertyStatus As enumPropertyStatus = enumPropertyStatus.attached
        ''' <summary>
        ''' The path to the property with the last property value. If this object has a correspondence
        ''' language index the the path to the corresponding property is shared and can be modified on 
        ''' behalf of the currently valid correspondence language index. 
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Private _reflectedPropertyName As String
        ''' <summary>
        ''' This object provides the object holding the RP to be reflected
        ''' </summary>
        ''' <remarks>
        ''' The preceding underscore prevents that triggers ReflectionPath being refreshed!
        ''' Use Property, if you wan't to modifie _targetProvider.
        ''' </remarks>
        Private WithEvents _targetProvider As ITargetProvider
        ''' <summary>
        ''' If this ReflectedProperty is not an active one this member holds the last valid value
        ''' </summary>
        ''' <remarks></remarks>
        Private _propertyValue As Object = Nothing
        Private _readOnly As Boolean = False


        ''' <summary>
        ''' The full path to the reflected property
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Private ReadOnly _reflectionPath As New Lib04.Collections.Generic.List(Of PropertyInfo)
        ''' <summary>
        ''' Holds the index used for each indexed PropertyInfo in _reflectionPath. It is keyed by
        ''' PropertyInfo, so one indexed property carries a single index for the whole path.
        ''' </summary>
        Private ReadOnly _propertyIndices As New Dictionary(Of PropertyInfo, Integer)

        ''' <summary>
        ''' Keeps an EventInfo together with its target and the delegate passed to AddHandler,
        ''' because RemoveEventHandler needs that same delegate and target to detach it.
        ''' </summary>
        Private Class EventInfoHolder
            Private ReadOnly _ei As EventInfo
            Private _handler As [Delegate]
            Private ReadOnly _target As Object

            Public Sub New(ByVal ei As EventInfo, ByVal target As Object)
                ' Store the EventInfo
                _ei = ei
                ' Store the target to which we'll add (and remove) the handler
                _target = target
            End Sub

            Public ReadOnly Property EventInfo() As EventInfo
                Get
                    Return _ei
                End Get
            End Property

            Public Sub [AddHandler](ByVal handler As [Delegate])
                ' Save the handler so we can remove it later
                _handler = handler
                ' Add the handler to the target
                _ei.AddEventHandler(_target, _handler)
            End Sub

            ''' <summary>
            ''' Detaches the delegate stored by the last AddHandler call.
            ''' </summary>
            Public Sub [RemoveHandler]()
                ' Remove the handler from the target
                _ei.RemoveEventHandler(_target, _handler)
            End Sub
        End Class
        ''' <summary>
        ''' Cleared and refilled by RefreshReflectionPath, with one entry per path part whose owning
        ''' object exposes a "&lt;Name&gt;Changed" event or implements INotifyPropertyChanged.
        ''' </summary>
        Private ReadOnly _reflectedPropertyChangedEvents As New EventInfoList(Me)

        ''' <summary>
        ''' For reflecting a given property this property can be used to give the caller 
        ''' or programmer a chance to improve perfomance.
        ''' </summary>
        ''' <remarks>
        ''' If one or more types can be provided that could be used for reflecting 
        ''' this property the program can avoid calling GetType() which can be a time consuming method.
        ''' </remarks>
        Public ReadOnly Property ProvidedTypes As Type() Implements IPropertyTypeProvider.ProvidedTypes
            Get
                ' Always a one-element array. It holds Object while the reflection path is empty.
                Return New Type() {Me.PropertyType}
            End Get
        End Property

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Assigning through ReflectedPropertyNameImpl runs RefreshReflectionPath. With no
        ''' TargetProvider yet, that only empties the path, and the name text is kept as given.
        ''' </summary>
        Public Sub New(ByVal propertyName As String, ByVal reflectedPropertyName As String)
            _propertyName = propertyName
            Me.ReflectedPropertyNameImpl = reflectedPropertyName
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal reflectedPropertyName As String, ByVal correspondenceLanguageIndex As Integer)
            Me.New(propertyName, reflectedPropertyName)
            _correspondenceLanguageIndex = correspondenceLanguageIndex
            ' A property bound to a language starts detached until
            ' CurrentCorrespondenceLanguageIndex is set to that same index.
            If _correspondenceLanguageIndex > -1 Then _propertyStatus = enumPropertyStatus.detached
        End Sub

        Public Function Clone() As ReflectedProperty
            ' Only the name, the path text and the language index are copied. The TargetProvider,
            ' the cached value and ReadOnly are not, and the status is recomputed by the
            ' constructor. The path text may already be the normalized form written back by
            ' RefreshReflectionPath.
            Return New ReflectedProperty(_propertyName, _reflectedPropertyName, _correspondenceLanguageIndex)
        End Function


        ''' <summary>
        ''' Adjusts the status of the ReflectedProperty in relation to the current correspondence language index.
        ''' </summary>
        ''' <value></value>
        ''' <remarks>
        ''' </remarks>
        Public WriteOnly Property CurrentCorrespondenceLanguageIndex() As Integer
            Set(ByVal value As Integer)
                ' Set the status of this rp attached or detached based on value and _correspondenceLanguageIndex. 
                _propertyStatus = CType(IIf((_correspondenceLanguageIndex < 0 OrElse _correspondenceLanguageIndex = value), enumPropertyStatus.attached, enumPropertyStatus.detached), enumPropertyStatus)
            End Set
        End Property

        ''' <summary>
        ''' True if this ReflectedProperty is bound to a correspondence language index.
        ''' </summary>
        ''' <remarks></remarks>
        <Browsable(False)>
        Public ReadOnly Property CorrespondenceLanguageSupported() As Boolean
            Get
                Return Me._correspondenceLanguageIndex > -1
            End Get
        End Property

        Public Property CorrespondenceLanguageIndex() As Integer
            Get
                Return _correspondenceLanguageIndex
            End Get
            Set(ByVal value As Integer)
                ' Changing the index does not recompute the status; that happens on the next
                ' assignment to CurrentCorrespondenceLanguageIndex. With index 2, the property
                ' stays detached while the current index is 1 and becomes attached when 2 is
                ' assigned.
                _correspondenceLanguageIndex = value
            End Set
        End Property


        Public ReadOnly Property PropertyName() As String
            Get
                Return _propertyName
            End Get
        End Property

        Public ReadOnly Property PropertyStatus() As enumPropertyStatus
            Get
                Return _propertyStatus
            End Get
        End Property
        Public ReadOnly Property ReflectedPropertyName() As String
            Get
                Return Me.ReflectedPropertyNameImpl
            End Get
        End Property

        <Editor(GetType(ComponentModel.Design.ReflectedPropertyNameEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Private Property ReflectedPropertyNameImpl() As String
            Get
                Return _reflectedPropertyName
            End Get
            Set(ByVal Value As String)
                ' Only a different text triggers a refresh. RefreshReflectionPath writes the
                ' normalized path straight into _reflectedPropertyName, bypassing this setter, so
                ' assigning the original text again later counts as a change.
                If Not _reflectedPropertyName = Value Then
                    _reflectedPropertyName = Value
                    RefreshReflectionPath()
                End If
            End Set
        End Property


        ''' <summary>
        ''' Provides the TargetProvider object with an initialized ReflectionPath
        ''' (if the TargetProvider is initialized) and updates the ReflectionPath if the TargetProvider is changed.
        ''' </summary>
        Private Sub _targetProvider_TargetChanged(ByVal sender As Object, ByVal e As IEventArgs) Handles _targetProvider.TargetChanged
            RefreshReflectionPath()
        End Sub

        Private Sub _targetProvider_InitializationCompleted(sender As Object, e As IEventArgs) Handles _targetProvider.InitializationCompleted
            RefreshReflectionPath()
        End Sub

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property TargetProvider() As ITargetProvider
            Get
                Return _targetProvider
            End Get
            Set(ByVal value As ITargetProvider)
                ' Every provider change rebuilds the path from the new target. Setting Nothing
                ' leaves the path empty.
                _targetProvider = value
                RefreshReflectionPath()
            End Set
        End Property

        ''' <summary>
        ''' Resturns the type of the ReflectedProperty which is the PropertyType
        ''' of the last PropertyInfo in ReflectionPath, i.e. _reflectionPath(_reflectionPath.Count - 1).PropertyType
        ''' </summary>
        ''' <remarks>
        ''' If _reflectionPath is empty the method returns the Object-type.
        ''' </remarks>
        Public ReadOnly Property PropertyType() As Type Implements IPropertyTypeProvider.PropertyType
            Get
                ' Until the path is resolved the type is Object, so callers cannot tell an
                ' unresolved path from a property declared as Object.
                If _reflectionPath.Count > 0 Then
                    Return _reflectionPath(_reflectionPath.Count - 1).PropertyType
                Else
                    ' Something went wrong
                    Return GetType(Object)
                End If
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the value of the reflected property.
        ''' </summary>
        ''' <remarks>
        ''' The method travels down the ReflectionPath.
        ''' </remarks>
        Public Property PropertyValue() As Object
            Get
                ' A detached property returns the value cached by the last setter call.
                Dim value As Object = _propertyValue
                If _propertyStatus = enumPropertyStatus.attached Then
                    ' While attached, a TargetProvider must be set, because it is used without a
                    ' Nothing check.
                    Dim target As Object = _targetProvider.GetTarget()
                    ' Travel the path but don't travel target it self!
                    For level As Integer = 0 To _reflectionPath.Count - 1
                        ' A Nothing along the way ends the walk and Nothing is returned. With an
                        ' empty path the root target itself is returned.
                        If target Is Nothing Then Exit For
                        Dim propertyInfo As PropertyInfo = _reflectionPath(level)
                        ' Indexed parts use the index recorded by RefreshReflectionPath, so
                        ' Items(2) reads Items with the argument 2.
                        If propertyInfo.GetIndexParameters().Length > 0 Then
                            target = propertyInfo.GetValue(target, New Object() {_propertyIndices(propertyInfo)})
                        Else
                            target = propertyInfo.GetValue(target, New Object() {})
                        End If
                    Next
                    ' PropertyValueRead follows whether or not the walk reached the last level.
                    value = target
                    ' Raise PropertyValueRead
                    EventArgs.InstanceOfEventArgs.RaiseEvent(New OnRaiseMethod() {AddressOf OnPropertyValueRead})
                End If
                Return value
            End Get
            Set(ByVal value As Object)
                ' ReadOnly leaves the cached value unchanged.
                If Not _readOnly Then
                    _propertyValue = value
                End If
                If Not _readOnly AndAlso _propertyStatus = enumPropertyStatus.attached Then
                    Dim target As Object = _targetProvider.GetTarget()
                    ' The walk stops one level short because the last PropertyInfo is written, not
                    ' read. For "Parent.Items(2).Text" it reads Parent and Items(2), then sets
                    ' Text on that object.
                    Dim lastLevel As Integer = _reflectionPath.Count - 1
                    Dim level = 0
                    While target IsNot Nothing AndAlso level < lastLevel
                        Dim propertyInfo As PropertyInfo = _reflectionPath(level)
                        If propertyInfo.GetIndexParameters().Length > 0 Then
                            target = propertyInfo.GetValue(target, New Object() {_propertyIndices(propertyInfo)})
                        Else
                            target = propertyInfo.GetValue(target, New Object() {})
                        End If
                        level += 1
                    End While
                    ' With an empty path lastLevel is -1, so nothing is written and
                    ' PropertyValueWritten is not raised. A Nothing link on the way also skips the
                    ' write.
                    If target IsNot Nothing AndAlso _
                        lastLevel >= 0 Then
                        Dim propertyInfo As PropertyInfo = _reflectionPath(lastLevel)
                        If propertyInfo.GetIndexParameters().Length > 0 Then
                            propertyInfo.SetValue(target, _propertyValue, New Object() {_propertyIndices(propertyInfo)})
                        Else
                            propertyInfo.SetValue(target, _propertyValue, New Object() {})
                        End If
                        ' Raise PropertyValueWritten
                        EventArgs.InstanceOfEventArgs.RaiseEvent(New OnRaiseMethod() {AddressOf OnPropertyValueWritten})
                    End If
                End If
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property [ReadOnly]() As Boolean
            Get
                Return _readOnly
            End Get
            Set(ByVal value As Boolean)
                _readOnly = value
            End Set
        End Property


        ''' <summary>
        ''' Set _reflectionPath(0) = _targetProvider.GetTarget().PropertyInfo(0) ... _reflectionPath(_reflectionPath.count -1).
        ''' 
        ''' Sets _propertyIndicies(PropertyInfo) = index and adds any PropertyChanged 
        ''' notification or INotifyPropertyChanged event.
        ''' </summary>
        ''' <remarks>
        ''' Unutilized / unrecognized path parts are considered as PropertyIndex (e.g. Path(1) => _propertyInfo(1).GetValue(Path(0)) with _propertyIndex(_propertyInfo(1)) = 1 ).
        ''' </remarks>
        Private Sub RefreshReflectionPath()
            ' A Static local in an instance method gives each ReflectedProperty its own Regex.
            ' Each match is one path part with an optional leading dot and an optional decimal
            ' index, so "Parent.Items(2).Text" gives Parent, Items with index 2, and Text.
            Static _regex As New Regex("(\.|)(?<PropertyName>[^\(\.]+)(\((?<Index>\d+)\)|)", RegexOptions.ExplicitCapture Or RegexOptions.IgnoreCase)
            ' All three collections are emptied first, so any early return leaves an empty path
            ' with no change events.
            _reflectionPath.Clear()
            _propertyIndices.Clear()
            _reflectedPropertyChangedEvents.Clear()
            ' Without a provider, a target or completed initialization, the stored path text is
            ' left untouched.
            If _targetProvider IsNot Nothing AndAlso _targetProvider.GetTarget() IsNot Nothing AndAlso _targetProvider.IsInitializationCompleted Then
                ' Lets find the ReflectionPath
                If _reflectedPropertyName = "" Then Return
                Dim reflectedPath As New StringBuilder
                Dim matches As MatchCollection = _regex.Matches(_reflectedPropertyName)
                Dim iPreviousTarget As Object = _targetProvider.GetTarget()
                Dim iTarget As Object = iPreviousTarget
                For Each match As Match In matches
                    iPreviousTarget = iTarget
                    ' A part behind a Nothing object cannot be resolved yet. The path is emptied,
                    ' so no write lands on an intermediate property, and _reflectedPropertyName
                    ' keeps its full text, so a later refresh can resolve it.
                    If iTarget Is Nothing Then
                        _reflectionPath.Clear()
                        _propertyIndices.Clear()
                        _reflectedPropertyChangedEvents.Clear()
                        ' This Path is missing a property or the property cannot be accessed 
                        ' because it depends on PropertyIndice(s).
                        Return
                    End If
                    'Does the ReflectionPath use one or Indece(s)?
                    Dim indexGroup As Group = match.Groups("Index")
                    ' A possible index
                    Dim index As Integer
                    ' A missing or unparsable index, such as digits beyond the Integer range,
                    ' falls back to 0, so index is never negative. "Items.Text" on an indexed-only
                    ' Items becomes "Items(0).Text".
                    If indexGroup.Length = 0 OrElse Not Integer.TryParse(indexGroup.Value, index) Then index = 0
                    ' Resolve the propertyName / iPropertyInfo
                    Dim iPropertyInfo As PropertyInfo = GetProperty(iTarget.GetType, match.Groups("PropertyName").Value, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetProperty Or BindingFlags.SetProperty, Nothing)
                    If iPropertyInfo Is Nothing Then
                        ' The target has no property with the specified name. 
                        ' Maybe in TypeOf target there is a PropertyName(m_PropertyIndice(Inde)) ?
                        iPropertyInfo = GetProperty(iTarget.GetType, match.Groups("PropertyName").Value, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetProperty Or BindingFlags.SetProperty, New Type() {GetType(Integer)})
                        ' Neither a plain property nor one with a single Integer index exists, so
                        ' the path is cut here as above.
                        If iPropertyInfo Is Nothing Then
                            ' Exit RefreshReflectionPath
                            If reflectedPath.Length > 0 Then reflectedPath.Length -= 1
                            _reflectedPropertyName = reflectedPath.ToString
                            Return
                        Else
                            ' Add throws if the same indexed PropertyInfo appears twice in one
                            ' path.
                            _propertyIndices.Add(iPropertyInfo, index)
                            iTarget = iPropertyInfo.GetValue(iTarget, New Object() {index})
                        End If
                    Else
                        iTarget = iPropertyInfo.GetValue(iTarget, New Object() {})
                    End If
                    ' Add it to the ReflectionPath
                    _reflectionPath.Add(iPropertyInfo)
                    ' The event is looked up on the object that owns the property, using the
                    ' declared property name rather than the typed casing. GetEvent with only a
                    ' name matches case-sensitively.
                    Dim ei As EventInfo = iPreviousTarget.GetType.GetEvent(iPropertyInfo.Name & "Changed")

                    If ei IsNot Nothing Then
                        ' The Path part supports PropertyChanged notification so lets add it
                        _reflectedPropertyChangedEvents.Add(New EventInfoHolder(ei, iPreviousTarget))
                    Else
                        ' Check weather the current part of the path
                        ' maybe supports INotifyPropertyChanged
                        If GetType(INotifyPropertyChanged).IsAssignableFrom(iPreviousTarget.GetType) Then
                            ' The Path part supports INotifyPropertyChanged so lets take the INotifyPropertyChanged event
                            ei = GetType(INotifyPropertyChanged).GetEvent("PropertyChanged")
                            ' The Path part supports PropertyChanged notification so lets add it
                            _reflectedPropertyChangedEvents.Add(New EventInfoHolder(ei, iPreviousTarget))
                        End If
                    End If
                    ' The name is appended as typed, so the normalized text keeps the caller's
                    ' casing even though resolution ignored it.
                    reflectedPath.Append(match.Groups("PropertyName").Value)
                    ' index is never negative here, so every single-index property gets its index
                    ' written, including the default 0.
                    If iPropertyInfo.GetIndexParameters().Length = 1 AndAlso _
                        index > -1 Then
                        ' Append the index to the reflectedPath.
                        ' Indexes are not KeyedCollection-keys!!!
                        reflectedPath.Append("(")
                        reflectedPath.Append(index)
                        reflectedPath.Append(")")
                    End If
                    reflectedPath.Append(".")
                Next
                ' Drops the dot added after the last part.
                If reflectedPath.Length > 0 Then reflectedPath.Length -= 1
                ' Report the exact reflection path. 
                _reflectedPropertyName = reflectedPath.ToString

            End If
        End Sub

        ''' <summary>
        ''' Searches for a Property with a given name, any given Indices and BindingFlags.
        ''' If more than one property matches, the candidates are sorted by a PropertyInfoComparer
        ''' for the declaringType and the first one is returned.
        ''' </summary>
        ''' <param name="declaringType"></param>
        ''' <param name="propertyName"></param>
        ''' <param name="bindingFlags"></param>
        ''' <param name="parameterTypes"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function GetProperty(ByVal declaringType As Type, ByVal propertyName As String, ByVal bindingFlags As BindingFlags, ByVal parameterTypes As Type()) As PropertyInfo
            Dim propertyInfos As New Lib04.Collections.Generic.List(Of PropertyInfo)
            ' The list is filtered backwards so that RemoveAt does not shift entries still to be
            ' checked.
            propertyInfos.AddRange(declaringType.GetProperties(bindingFlags))
            For i As Integer = propertyInfos.Count - 1 To 0 Step -1
                If Not (String.Equals(propertyInfos(i).Name, propertyName, StringComparison.InvariantCultureIgnoreCase) AndAlso _
                       Me.Matches(parameterTypes, propertyInfos(i).GetIndexParameters())) Then
                    propertyInfos.RemoveAt(i)
                End If
            Next
            If propertyInfos.Count = 0 Then
                Return Nothing
            Else
                ' Several candidates can share a name that differs only in case.
                ' PropertyInfoComparer for declaringType decides which one is taken.
                If propertyInfos.Count > 1 Then propertyInfos.Sort(New PropertyInfoComparer(declaringType))
                Return propertyInfos(0)
            End If
        End Function

        ''' <summary>
        ''' Justifies if the parameterTypes fits the parameterInfos. 
        ''' </summary>
        ''' <param name="parameterTypes"></param>
        ''' <param name="parameterInfos"></param>
        ''' <returns>True if the parameter types etc. match. False otherwise.</returns>
        ''' <remarks></remarks>
        Private Function Matches(ByVal parameterTypes As Type(), ByVal parameterInfos As ParameterInfo()) As Boolean
            ' Nothing or an empty array matches only a property without index parameters.
            If (parameterTypes Is Nothing OrElse parameterTypes.Length = 0) Then
                Return (parameterInfos Is Nothing OrElse parameterInfos.Length = 0)
            End If
            If parameterInfos IsNot Nothing AndAlso _
                parameterInfos.Length = parameterTypes.Length Then
                For i As Integer = parameterInfos.Length - 1 To 0 Step -1
                    ' Types must be identical, so an Integer request does not match a Long or
                    ' Object index parameter.
                    If parameterTypes(i) IsNot parameterInfos(i).ParameterType Then
                        Return False
                    End If
                Next
                Return True
            Else
                Return False
            End If
        End Function

        Public Overrides Function ToString() As String
            ' In Visual Basic, "" = Nothing is True, so an unset name also falls back to the type
            ' name.
            If _propertyName = "" Then
                Return MyBase.ToString
            Else
                Return _propertyName
            End If
        End Function

        ''' <summary>
        ''' EventHandler for the events in _reflectedPropertyChangedEvents
        ''' </summary>
        ''' <remarks>
        ''' This method uses the stack to decide weather the event
        ''' was raised by the set method of its reflectedPath.
        ''' </remarks>
        Private Overloads Sub _reflectedPropertyChanged(sender As Object, e As System.EventArgs)
            ' Only the setter of the last part of the path counts.
            If _reflectionPath.Count > 0 Then
                Dim methodInfo = _reflectionPath(_reflectionPath.Count - 1).GetSetMethod
                ' Non-public setters are accepted as well.
                If methodInfo Is Nothing Then methodInfo = _reflectionPath(_reflectionPath.Count - 1).GetSetMethod(True)
                If methodInfo IsNot Nothing Then
                    ' The underscore supresses the resharper notice
                    ' Now lets inspect if the stack contains the "set method" (essentially it contains the method which raised the event)
                    Dim stackTrace As StackTrace = New StackTrace()
                    ' PropertyValueChanged is raised only when the leaf's setter is a caller on
                    ' the current stack. Changes made without that setter, or events from other
                    ' parts of the path, raise nothing.
                    Dim iCount As Integer = stackTrace.FrameCount - 1
                    For _intI As Integer = 0 To iCount
                        ' Handles are compared as 64-bit values in 64-bit processes and as 32-bit
                        ' values otherwise, since ToInt32 overflows on a 64-bit pointer.
                        If (If(IntPtr.Size = 8, stackTrace.GetFrame(_intI).GetMethod().MethodHandle.Value.ToInt64(), stackTrace.GetFrame(_intI).GetMethod().MethodHandle.Value.ToInt32()) = If(IntPtr.Size = 8, methodInfo.MethodHandle.Value.ToInt64(), methodInfo.MethodHandle.Value.ToInt32())) Then
                            ' PropertyChanged was raised by this reflectedProperties set method.
                            ' Raise PropertyValueChanged.
                            EventArgs.InstanceOfEventArgs.RaiseEvent(New OnRaiseMethod() {AddressOf OnPropertyValueChanged})
                            ' One match is enough, so a setter that appears on the stack several
                            ' times raises the event once.
                            Exit For
                        End If
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' EventHandler for INotifyPropertyChanged.PropertyChanged events.
        ''' PropertyValueChanged is raised if e.PropertyName = Me.PropertyName.
        ''' </summary>
        Private Overloads Sub INotifyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            ' Compares against PropertyName, the linking name set in the constructor, ignoring
            ' case, not against the last part of the reflected path.
            If String.Equals(e.PropertyName, Me.PropertyName, StringComparison.InvariantCultureIgnoreCase) Then
                ' Raise PropertyValueChanged.
                EventArgs.InstanceOfEventArgs.RaiseEvent(New OnRaiseMethod() {AddressOf OnPropertyValueChanged})
            End If
        End Sub
        ''' <summary>
        ''' Occurs when a property changes. 
        ''' </summary>
        Public Event PropertyValueChanged As PropertyValueChangedEventHandler

        Public Delegate Sub PropertyValueChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)

        ''' <summary>
        ''' Raises the PropertyValueChanged event.
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' PropertyValueChanged is only raised if this ReflectedProperty is attached.
        ''' </remarks>
        Private Overloads Sub OnPropertyValueChanged(ByVal e As IEventArgs)
            ' A detached property raises nothing. DirectCast throws InvalidCastException if e is
            ' not an EventArgs.
            If _propertyStatus = enumPropertyStatus.attached Then
                RaiseEvent PropertyValueChanged(Me, DirectCast(e, EventArgs))
            End If
        End Sub
        Public Event PropertyValueRead As PropertyValueReadEventHandler

        Public Delegate Sub PropertyValueReadEventHandler(ByVal sender As Object, ByVal e As EventArgs)

        ''' <summary>
        ''' Raises the PropertyValueRead event.
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' PropertyValueRead is only raised if this ReflectedProperty is attached.
        ''' </remarks>
        Private Overloads Sub OnPropertyValueRead(ByVal e As IEventArgs)
            If _propertyStatus = enumPropertyStatus.attached Then
                RaiseEvent PropertyValueRead(Me, DirectCast(e, EventArgs))
            End If
        End Sub
        Public Event PropertyValueWritten As PropertyValueWrittenEventHandler

        Public Delegate Sub PropertyValueWrittenEventHandler(ByVal sender As Object, ByVal e As EventArgs)

        ''' <summary>
        ''' Raises the PropertyValueWritten event.
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' PropertyValueWritten is only raised if this ReflectedProperty is attached.
        ''' </remarks>
        Private Overloads Sub OnPropertyValueWritten(ByVal e As IEventArgs)
            If _propertyStatus = enumPropertyStatus.attached Then
                RaiseEvent PropertyValueWritten(Me, DirectCast(e, EventArgs))
            End If
        End Sub
    End Class 'End ReflectedProperty
End Namespace

' Wraps one instance of T as a custom type descriptor that is also a Windows Forms bindable
' component, so Binding objects added to DataBindings resolve against the properties this
' descriptor reports. The constructor looks for a TypeDescriptionProviderAttribute on T and, when
' it can build that provider, sends every descriptor query to the descriptor it returns; otherwise
' the base class answers. The shared constructor uses reflection to reach the framework's
' reflected property cache and each PropertyDescriptor's handler table, which
' RemoveInstanceFromCache uses during Dispose to detach this object. Changes to the bindings
' collection are relayed as BindingAdded and BindingRemoved, and OnPropertyChanged and
' RefreshProperty push or pull one binding by name.
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Reflection
Imports System.Windows.Forms

Imports Lib04.Common
Imports Lib04.Collections.Generic
Imports Lib04.Interfaces

Namespace ComponentModel.Generic
	''' <summary>
	''' Provides the functionality to manage data bindings in a 
	''' <see cref="Lib04.ComponentModel.Generic.CustomTypeDescriptorBase(Of T)" /> implementation.
	''' </summary>
	''' <typeparam name="T">The type on which the <see cref="System.ComponentModel.TypeDescriptionProvider" /> instance represented by
	''' <see cref="Lib04.ComponentModel.Generic.CustomTypeDescriptorBase(Of T)" /> is applied.</typeparam>
	''' <remarks>
	''' Binding an instance (more precisely it's instance <see cref="System.ComponentModel.ICustomTypeDescriptor" />) of <typeparamref name="T" />
	''' by using <see cref="Lib04.ComponentModel.Generic.DataBindingsProvider(Of T)" /> will determine the type through which the properties are enumerated:
	''' bindings through <see cref="Lib04.ComponentModel.Generic.DataBindingsProvider(Of T)" /> are applied to <see cref="System.ComponentModel.PropertyDescriptor">PropertyDescriptor</see>, enumerated
	''' through <see cref="System.ComponentModel.ICustomTypeDescriptor.GetProperties" />.
	'''</remarks>
	Public Class DataBindingsProvider(Of T)
		Inherits CustomTypeDescriptorBase(Of T)
		Implements IBindableComponent
		Implements IDataBindingsProvider

		''' <summary>
		''' Static property cache from the framework's ReflectTypeDescriptionProvider, read at 372
		''' as Type keys mapping to PropertyDescriptor arrays. It stays Nothing when the type or
		''' field is not found, and RemoveInstanceFromCache then does nothing.
		''' </summary>
		Private Shared _htCache As Hashtable
		''' <summary>
		''' Per-descriptor table of value-changed handlers keyed by component. It is reset to
		''' Nothing at 278 unless the field's type is a Hashtable, so later casts to Hashtable hold.
		''' </summary>
		Private Shared _fiValueChangedHandlers As FieldInfo
		Shared Sub New()
			Dim ctdType As Type() = GetType(TypeDescriptor).Assembly.GetTypes()
			For Each tp As Type In ctdType
				' Compares the full type name case-insensitively. The loop keeps scanning after a
				' match, so if two types matched, the last match would win.
				If String.Compare("System.ComponentModel.ReflectTypeDescriptionProvider", tp.FullName, True) = 0 Then
					Dim fiCache As FieldInfo = tp.GetField("_propertyCache", BindingFlags.GetField Or BindingFlags.IgnoreCase Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static)
					If fiCache IsNot Nothing AndAlso GetType(Hashtable).IsAssignableFrom(fiCache.FieldType) Then
						' GetValue(Nothing) reads a static field, so no instance is needed.
						_htCache = DirectCast(fiCache.GetValue(Nothing), Hashtable)
					End If
				End If
			Next tp

			_fiValueChangedHandlers = GetType(PropertyDescriptor).GetField("valueChangedHandlers", BindingFlags.GetField Or BindingFlags.IgnoreCase Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
			If _fiValueChangedHandlers IsNot Nothing AndAlso Not GetType(Hashtable).IsAssignableFrom(_fiValueChangedHandlers.FieldType) Then
				_fiValueChangedHandlers = Nothing
			End If
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="DataBindingsProvider(Of T)" /> class
		''' to proxy the specified <paramref name="instance" />.
		''' </summary>
		''' <param name="instance">The instance.</param>
		Public Sub New(ByVal instance As T)
			MyBase.New(instance)
			' The bindings collection is created before the provider search, so DataBindings is
			' never Nothing even when the constructor exits early at 297.
			_dataBindings = New ControlBindingsCollection(Me)
			' Includes inherited attributes. The first TypeDescriptionProviderAttribute whose type
			' resolves and has a parameterless constructor is used; unresolved names (Type.GetType
			' returns Nothing) are skipped.
			For Each A As System.Attribute In GetType(T).GetCustomAttributes(True)
				If TypeOf A Is TypeDescriptionProviderAttribute Then
					Dim tProvider As Type = Type.GetType(DirectCast(A, TypeDescriptionProviderAttribute).TypeName)
					Dim cProvider As ConstructorInfo = If(tProvider Is Nothing, Nothing, tProvider.GetConstructor(New Type() {}))
					If cProvider IsNot Nothing Then
						Dim Provider As TypeDescriptionProvider = DirectCast(cProvider.Invoke(New Object() {}), TypeDescriptionProvider)
						' If the provider returns Nothing here, _customTypeDescriptor stays
						' Nothing and every override falls back to the base implementation.
						_customTypeDescriptor = Provider.GetTypeDescriptor(GetType(T), instance)
						Exit Sub
					End If
				End If
			Next A
		End Sub

		''' <summary>
		''' Gets the instance for which this object provides aggregated custom descriptions.
		''' </summary>
		''' <value>
		''' The instance.
		''' </value>
		Public ReadOnly Property Instance() As T
			Get
				Return _instance
			End Get
		End Property
		''' <summary>
		''' Explicit interface member returning the same instance, typed as Object.
		''' </summary>
		Private ReadOnly Property IDataBindingsProvider_Instance() As Object Implements IDataBindingsProvider.Instance
			Get
				Return _instance
			End Get
		End Property
		''' <summary>
		''' Gets the name of the instance currently bound.
		''' </summary>
		''' <value>
		''' The name of the instance.
		''' </value>
		Public ReadOnly Property InstanceName() As String Implements IDataBindingsProvider.InstanceName
			Get
				' Goes through GetComponentName, so the name comes from the custom descriptor when
				' one was found.
				Return GetComponentName()
			End Get
		End Property
		''' <summary>
		''' Explicitly requests an update of the dataSource upon change of a property.
		''' </summary>
		''' <param name="propertyName">Name of the property.</param>
		Public Function OnPropertyChanged(ByVal propertyName As String) As Binding Implements IDataBindingsProvider.OnPropertyChanged
			' Looks up the binding by bound property name. When none exists, Nothing is returned
			' to the caller unchanged.
			Dim bInfo As Binding = DataBindings.Item(propertyName)
			' WriteValue pushes the current property value to the data source. Bindings set to
			' Never are skipped, including the ReadOnly-to-IsReadOnly binding forced to Never at
			' 430.
			If bInfo IsNot Nothing AndAlso bInfo.DataSourceUpdateMode <> DataSourceUpdateMode.Never Then
				bInfo.WriteValue()
			End If
			Return bInfo
		End Function
		''' <summary>
		''' Explicitly reads the value of a property from the dataSource.
		''' </summary>
		''' <param name="propertyName">Name of the property.</param>
		Public Sub RefreshProperty(ByVal propertyName As String) Implements IDataBindingsProvider.RefreshProperty
			Dim bInfo As Binding = DataBindings.Item(propertyName)
			If bInfo IsNot Nothing Then
				' ReadValue pulls the data source value into the bound property. A missing binding
				' is silently ignored.
				bInfo.ReadValue()
			End If
		End Sub

		Public Event Disposed As EventHandler Implements IBindableComponent.Disposed
		Protected Overridable Sub Dispose(ByVal disposing As Boolean)
			' A Static local in an instance method is kept per instance, so repeat calls do
			' nothing and Disposed is raised once. With disposing False the cache is left alone,
			' but the event is still raised.
			Static isDisposed As Boolean = False
			If Not isDisposed Then
				isDisposed = True
				If disposing Then
					RemoveInstanceFromCache()
				End If
				RaiseEvent Disposed(Me, New EventArgs)
			End If
		End Sub
		Public Sub Dispose() Implements IBindableComponent.Dispose
			Dispose(True)
			GC.SuppressFinalize(Me)
		End Sub

		Public Sub RemoveInstanceFromCache() Implements IDataBindingsProvider.RemoveInstanceFromCache
			' Needs both reflected members from the shared constructor; if either lookup failed,
			' the method does nothing.
			If _htCache IsNot Nothing AndAlso _fiValueChangedHandlers IsNot Nothing Then
				Dim curType As Type = GetType(T)
				' Walks T and each base type, stopping before Object, because the cache holds a
				' separate entry per type. For T deriving from Base, it checks T, then Base.
				While curType IsNot Nothing AndAlso Not curType Is GetType(Object)
					Dim pds() As PropertyDescriptor = DirectCast(_htCache(curType), PropertyDescriptor())
					If pds IsNot Nothing AndAlso pds.Length > 0 Then
						For Each pd As PropertyDescriptor In pds
							' Each descriptor's table maps a component to its handlers. Removing
							' the entry keyed by Me drops whatever handlers that descriptor kept
							' for this object.
							Dim cht As Hashtable = DirectCast(_fiValueChangedHandlers.GetValue(pd), Hashtable)
							If cht IsNot Nothing AndAlso cht.ContainsKey(Me) Then
								cht.Remove(Me)
							End If
						Next pd
					End If
					curType = curType.BaseType
				End While
			End If
		End Sub

		Public Event SiteChanged(ByVal sender As Object, ByVal e As EventArgs)
		Private _site As ISite
		Public Property Site() As ISite Implements IBindableComponent.Site
			Get
				Return _site
			End Get
			Set(ByVal value As ISite)
				' Reference comparison, so SiteChanged fires only when a different object, or
				' Nothing, replaces the current site.
				Dim bChanged As Boolean = _site IsNot value
				_site = value
				If bChanged Then
					RaiseEvent SiteChanged(Me, New EventArgs)
				End If
			End Set
		End Property

		Private _bindingcontext As BindingContext
		Public Property BindingContext() As BindingContext Implements IBindableComponent.BindingContext
			Get
				Return _bindingcontext
			End Get
			Set(ByVal value As BindingContext)
				' Assigning the same context does nothing. A new non-null context re-registers
				' every existing binding through UpdateBinding, while Nothing only clears the
				' field.
				If _bindingcontext IsNot value Then
					_bindingcontext = value
					If value IsNot Nothing Then
						For I As Integer = 0 To DataBindings.Count - 1
							System.Windows.Forms.BindingContext.UpdateBinding(value, DataBindings(I))
						Next I
					End If
				End If
			End Set
		End Property

		Private WithEvents _dataBindings As ControlBindingsCollection
		Public ReadOnly Property DataBindings() As ControlBindingsCollection Implements IBindableComponent.DataBindings
			Get
				Return _dataBindings
			End Get
		End Property
		''' <summary>
		''' CollectionChanging runs before the collection changes, so listeners see a binding being
		''' added before it is in DataBindings.
		''' </summary>
		Private Sub _dataBindings_CollectionChanging(ByVal sender As Object, ByVal e As CollectionChangeEventArgs) Handles _dataBindings.CollectionChanging
			Dim bcea As New BindingChangedEventArgs(DirectCast(e.Element, Binding))
			If e.Action = CollectionChangeAction.Add Then
				If GetType(Binding).IsAssignableFrom(e.Element.GetType) Then
					Dim b As Binding = DirectCast(e.Element, Binding)
					' A binding of the ReadOnly property to an IsReadOnly member (both compared
					' case-insensitively) is made one-way. The data source value is read, but the
					' ReadOnly value is never written back.
					If String.Compare("ReadOnly", b.PropertyName, True) = 0 AndAlso String.Compare("IsReadOnly", b.BindingMemberInfo.BindingMember, True) = 0 Then
						b.DataSourceUpdateMode = DataSourceUpdateMode.Never
					End If
				End If
				' The event args object is handed OnBindingAdded as the method to invoke.
				' OnBindingAdded casts the args back and raises BindingAdded with this provider as
				' sender.
				bcea.RaiseEvent(New Common.Delegates.Delegates.OnRaiseMethod() {AddressOf OnBindingAdded})
			ElseIf e.Action = CollectionChangeAction.Remove Then
				' Removals follow the same path, raising BindingRemoved. Other collection actions
				' raise nothing.
				bcea.RaiseEvent(New Common.Delegates.Delegates.OnRaiseMethod() {AddressOf OnBindingRemoved})
			End If
		End Sub

		Public Event BindingAdded As IDataBindingsProvider.BindingAddedEventHandler Implements IDataBindingsProvider.BindingAdded
		Private Sub OnBindingAdded(ByVal e As Interfaces.IEventArgs)
			RaiseEvent BindingAdded(Me, DirectCast(e, BindingChangedEventArgs))
		End Sub
		Public Event BindingRemoved As IDataBindingsProvider.BindingRemovedEventHandler Implements IDataBindingsProvider.BindingRemoved
		Private Sub OnBindingRemoved(ByVal e As Interfaces.IEventArgs)
			RaiseEvent BindingRemoved(Me, DirectCast(e, BindingChangedEventArgs))
		End Sub

		''' <summary>
		''' Set only by the constructor. When it is Nothing, every override below defers to the base
		''' class.
		''' </summary>
		Private _customTypeDescriptor As ICustomTypeDescriptor
		Public Overrides Function GetAttributes() As System.ComponentModel.AttributeCollection
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetAttributes()
			Else
				Return _customTypeDescriptor.GetAttributes
			End If
		End Function
		Public Overrides Function GetClassName() As String
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetClassName()
			Else
				Return _customTypeDescriptor.GetClassName
			End If
		End Function
		Public Overrides Function GetComponentName() As String
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetComponentName()
			Else
				Return _customTypeDescriptor.GetComponentName()
			End If
		End Function
		Public Overrides Function GetConverter() As System.ComponentModel.TypeConverter
			Dim r As TypeConverter = Nothing
			If _customTypeDescriptor Is Nothing Then
				r = MyBase.GetConverter()
			Else
				r = _customTypeDescriptor.GetConverter()
			End If
			' When neither the custom descriptor nor the base supplies a converter, a new
			' DataBindingsProviderConverter(Of T) is created on each call.
			If r Is Nothing Then
				r = New DataBindingsProviderConverter(Of T)
			End If

			Return r
		End Function
		Public Overrides Function GetDefaultEvent() As System.ComponentModel.EventDescriptor
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetDefaultEvent()
			Else
				Return _customTypeDescriptor.GetDefaultEvent
			End If
		End Function
		Public Overrides Function GetDefaultProperty() As System.ComponentModel.PropertyDescriptor
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetDefaultProperty()
			Else
				Return _customTypeDescriptor.GetDefaultProperty()
			End If
		End Function
		Public Overrides Function GetEditor(ByVal editorBaseType As System.Type) As Object
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetEditor(editorBaseType)
			Else
				Return _customTypeDescriptor.GetEditor(editorBaseType)
			End If
		End Function
		Public Overrides Function GetEvents(ByVal attributes() As System.Attribute) As System.ComponentModel.EventDescriptorCollection
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetEvents(attributes)
			Else
				Return _customTypeDescriptor.GetEvents(attributes)
			End If
		End Function
		''' <summary>
		''' This is the property list that Binding objects resolve their property names against, so
		''' a custom provider changes which properties can be bound.
		''' </summary>
		Public Overrides Function GetProperties(ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetProperties(attributes)
			Else
				Return _customTypeDescriptor.GetProperties(attributes)
			End If
		End Function
		Public Overrides Function GetPropertyOwner(ByVal pd As System.ComponentModel.PropertyDescriptor) As Object
			If _customTypeDescriptor Is Nothing Then
				Return MyBase.GetPropertyOwner(pd)
			Else
				Return _customTypeDescriptor.GetPropertyOwner(pd)
			End If
		End Function


	End Class
End Namespace

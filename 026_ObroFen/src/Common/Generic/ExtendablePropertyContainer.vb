' Exposes a set of named properties to System.ComponentModel consumers without declaring them as
' members. Values flow through three protected delegates that derived classes assign. GetValue,
' SetValue and ResetValue call those delegates, and the descriptors built by
' CreatePropertyDescriptor call those overridable methods with the property name captured in
' lambdas. The descriptor collection passed to the constructor is what GetProperties returns, and
' GetPropertyOwner returns the container itself.
Imports System
Imports System.ComponentModel

Namespace Common.Generic
''' <summary>
''' Base class for <see cref="ICustomTypeDescriptor"/> property containers.
''' </summary>
Public Class ExtendablePropertyContainer(Of TProperty)
    Implements ICustomTypeDescriptor, INotifyPropertyChanged

    Public Shared Function CreatePropertyDescriptor(propertyName As String, setValueSupported As Boolean, resetValueSupported As Boolean) As PropertyDescriptor
        Return CreatePropertyDescriptor(Of TProperty)(propertyName, setValueSupported, resetValueSupported)
    End Function
    ''' <summary>
    ''' The getter casts the stored TProperty value to TInherited, and DirectCast throws on a value
    ''' of another type. The setter and reset lambdas are passed as Nothing when their flag is
    ''' False.
    ''' </summary>
    Public Shared Function CreatePropertyDescriptor(Of TInherited As TProperty)(propertyName As String, setValueSupported As Boolean, resetValueSupported As Boolean) As PropertyDescriptor
        Return New ObroFen.ComponentModel.Generic.PropertyDescriptor(Of ExtendablePropertyContainer(Of TProperty), TInherited)(propertyName, _
            Function(propertyContainer As ExtendablePropertyContainer(Of TProperty)) DirectCast(propertyContainer.GetValue(propertyName), TInherited), _
            If(setValueSupported, Sub(propertyContainer As ExtendablePropertyContainer(Of TProperty), value As TInherited) propertyContainer.SetValue(propertyName, value), Nothing), _
            If(resetValueSupported, Sub(propertyContainer As ExtendablePropertyContainer(Of TProperty)) propertyContainer.ResetValue(propertyName), Nothing))
    End Function


    ''' <summary>
    ''' _fnGetValue must be assigned before GetValue is used, whereas a Nothing reset or set
    ''' delegate just makes those calls do nothing.
    ''' </summary>
    Protected _fnGetValue As Func(Of String, TProperty)
    Protected _fnResetValue As Action(Of String)
    Protected _fnSetValue As Action(Of String, TProperty)
    ''' <summary>
    ''' Empty, so the container reports no class-level attributes.
    ''' </summary>
    Private _attributes As New AttributeCollection(New Attribute() {})
    Private _componentName As String
    Private _pdc As ObroFen.ComponentModel.ExtendablePropertyDescriptorCollection

    Protected Sub New(componentName As String, pdc As ObroFen.ComponentModel.ExtendablePropertyDescriptorCollection)
        _componentName = componentName
        _pdc = pdc
    End Sub

    Public Overridable Function GetValue(ByVal propertyName As String) As TProperty
        Return _fnGetValue.Invoke(propertyName)
    End Function
    Public Overridable Sub ResetValue(ByVal propertyName As String)
        If _fnResetValue IsNot Nothing Then _fnResetValue.Invoke(propertyName)
    End Sub
    Public Overridable Sub SetValue(ByVal propertyName As String, value As TProperty)
        If _fnSetValue IsNot Nothing Then _fnSetValue.Invoke(propertyName, value)
    End Sub

    Public Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
        Return _attributes
    End Function

    Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
        Return Me.GetType.FullName
    End Function

    Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
        Return _componentName
    End Function

    Public Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
        Return Nothing
    End Function

    Public Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
        Return Nothing
    End Function

    Public Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
        Return Nothing
    End Function

    Public Function GetEditor(ByVal editorBaseType As System.Type) As Object Implements ICustomTypeDescriptor.GetEditor
        Return Nothing
    End Function

    Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
        Return GetEvents(Nothing)
    End Function

    Public Function GetEvents(ByVal attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
        Return Nothing
    End Function

    Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
        Return GetProperties(Nothing)
    End Function

    Public Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
        ' Ignores the attribute filter and returns the same collection on every call.
        Return _pdc
    End Function

    Public Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
        ' Returning the container makes it the object on which the descriptors built by
        ' CreatePropertyDescriptor run their getter and setter lambdas.
        Return Me
    End Function

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Re-raises a change reported by another object as this container's PropertyChanged. It uses
    ''' the args produced by e.Copy(sender), cast to the System.ComponentModel type, with the
    ''' container as sender.
    ''' </summary>
    Public Sub OnPropertyChanged(sender As Object, e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        RaiseEvent PropertyChanged(Me, DirectCast(e.Copy(sender), System.ComponentModel.PropertyChangedEventArgs))
    End Sub

    ''' <summary>
    ''' Indexed property that forwards to GetValue and SetValue, so overrides of those apply.
    ''' EditorBrowsable Never hides it from editor browsing.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Property C95B91D597C14FA0A65B7C21929B45F8(propertyName As String) As TProperty
        Get
            Return GetValue(propertyName)
        End Get
        Set(value As TProperty)
            SetValue(propertyName, value)
        End Set
    End Property
End Class
End Namespace

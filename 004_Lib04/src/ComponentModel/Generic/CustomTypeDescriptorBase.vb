' Reflection-based ICustomTypeDescriptor for one instance of T that collects most of its answers
' once, when it is constructed. The constructor reads T's type-level attributes to find a type
' converter, a default event, a default property and editors, and copies the instance's own
' attributes. Most Get methods return those cached results. GetProperties defers to the found
' converter when there is both a converter and an instance. Otherwise it lists T's readable,
' non-indexed public properties, and both that list and GetEvents pass members through Matches.
' The members are overridable, so subclasses can replace any part.
Imports System.ComponentModel
Imports System.Reflection

Namespace ComponentModel.Generic
    Public Class CustomTypeDescriptorBase(Of T)
        Implements ICustomTypeDescriptor

        Public Sub New(ByVal instance As T)
            _instance = instance

            ' Inherited attributes are included; for converter, event and property, a later
            ' attribute in the array replaces an earlier one, while for editors the first per base
            ' type is kept.
            For Each attr As Attribute In GetType(T).GetCustomAttributes(True)
                If TypeOf attr Is TypeConverterAttribute Then
                    ' The converter is resolved from its type-name string and needs a
                    ' parameterless constructor; without one, _converter stays Nothing.
                    Dim ctor As Reflection.ConstructorInfo = Type.GetType(CType(attr, TypeConverterAttribute).ConverterTypeName()).GetConstructor(New Type() {})
                    If Not ctor Is Nothing Then _converter = CType(ctor.Invoke(New Object() {}), TypeConverter)
                ElseIf TypeOf attr Is DefaultEventAttribute Then
                    Dim ei As Reflection.EventInfo = GetType(T).GetEvent(CType(attr, DefaultEventAttribute).Name)
                    If Not ei Is Nothing Then _defaultEvent = New EventInfoDescriptor(ei)
                ElseIf TypeOf attr Is DefaultPropertyAttribute Then
                    Dim pi As Reflection.PropertyInfo = GetType(T).GetProperty(CType(attr, DefaultPropertyAttribute).Name, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.GetProperty)
                    If Not pi Is Nothing Then _defaultProperty = New PropertyInfoDescriptor(pi, True)
                ElseIf TypeOf attr Is EditorAttribute Then
                    ' Editors are keyed by their resolved base type; an attribute whose base type
                    ' name does not resolve is skipped.
                    Dim baseType As Type = Type.GetType(CType(attr, EditorAttribute).EditorBaseTypeName())
                    If Not baseType Is Nothing Then
                        Dim ctor As Reflection.ConstructorInfo = Type.GetType(CType(attr, EditorAttribute).EditorTypeName()).GetConstructor(New Type() {})
                        If Not ctor Is Nothing AndAlso Not _editors.ContainsKey(baseType) Then
                            _editors.Add(baseType, ctor.Invoke(New Object() {}))
                        End If
                    End If
                End If
            Next

            ' Attributes come from the instance's runtime type, not T, without inherited ones, so
            ' a subclass instance reports its own declared attributes.
            If _instance Is Nothing Then
                _attributes = New AttributeCollection(New Attribute() {})
            Else
                _attributes = New AttributeCollection(CType(Lib04.Common.TypeCast.TypeCast.AType(_instance.GetType().GetCustomAttributes(False), GetType(Attribute)), Attribute()))
            End If
        End Sub

        Public Overridable Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
            Return _attributes
        End Function

        Public Overridable Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
            Return GetType(T).FullName
        End Function

        Public Overridable Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
            ' A Static local in an instance method lives per descriptor, so the Name lookup runs
            ' on the first call and is reused afterwards.
            Static _pi As Reflection.PropertyInfo = GetType(T).GetProperty("Name", BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.GetProperty)
            ' A site returns its own name; otherwise only a readable, non-indexed String Name
            ' property is used, so a T whose Name is an Integer gives Nothing.
            If TypeOf _instance Is ISite Then
                Return CType(CObj(_instance), ISite).Name
            ElseIf Not _instance Is Nothing AndAlso Not _pi Is Nothing AndAlso _pi.GetIndexParameters().Length = 0 AndAlso _pi.PropertyType Is GetType(String) Then
                Return CStr(_pi.GetValue(CObj(_instance), New Object() {}))
            Else
                Return Nothing
            End If
        End Function

        Public Overridable Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
            Return _converter
        End Function

        Public Overridable Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
            Return _defaultEvent
        End Function

        Public Overridable Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
            Return _defaultProperty
        End Function

        Public Overridable Function GetEditor(editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
            If _editors.ContainsKey(editorBaseType) Then Return _editors(editorBaseType)
            Return Nothing
        End Function

        Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            ' A Nothing filter makes Matches accept every event.
            Return GetEvents(CType(Nothing, Attribute()))
        End Function

        Public Overridable Function GetEvents(attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Dim items As New Collections.Generic.List(Of EventDescriptor)
            ' GetEvents() without flags yields only public events of T.
            For Each ei As Reflection.EventInfo In GetType(T).GetEvents()
                If Matches(ei.GetCustomAttributes(True), attributes) Then items.Add(New EventInfoDescriptor(ei))
            Next
            Return New EventDescriptorCollection(items.ToArray())
        End Function

        Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return GetProperties(CType(Nothing, Attribute()))
        End Function

        Public Overridable Function GetProperties(attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Dim tc As TypeConverter = GetConverter()
            ' With both a converter and an instance, the converter's answer is returned as is and
            ' the attribute filter is not applied.
            If tc Is Nothing OrElse _instance Is Nothing Then
                Dim items As New Collections.Generic.List(Of PropertyDescriptor)
                For Each pi As Reflection.PropertyInfo In GetType(T).GetProperties()
                    ' Write-only properties and indexers are skipped, because a descriptor could
                    ' not read them without arguments.
                    If pi.CanRead AndAlso pi.GetIndexParameters().Length = 0 Then
                        If Matches(pi.GetCustomAttributes(True), attributes) Then items.Add(New PropertyInfoDescriptor(pi))
                    End If
                Next
                Return New PropertyDescriptorCollection(items.ToArray())
            Else
                Return tc.GetProperties(CObj(_instance))
            End If
        End Function

        Public Overridable Function GetPropertyOwner(pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
            Return _instance
        End Function

        ''' <summary>
        ''' Groups the member's attributes by exact runtime type, then each filter attribute needs a
        ''' same-type attribute that Matches it, or, if the member has none of that type, must
        ''' itself be in its default state. For example, the filter ExtendableAttribute(True) passes
        ''' a member without that attribute but fails one marked ExtendableAttribute(False).
        ''' </summary>
        Protected Function Matches(attributes As Object(), filter As Attribute()) As Boolean
            Dim dict As New System.Collections.Generic.Dictionary(Of Type, Collections.Generic.List(Of Attribute))

            If Not filter Is Nothing Then
                Dim lst As Collections.Generic.List(Of Attribute)
                For Each attr As Attribute In attributes
                    If dict.ContainsKey(attr.GetType) Then
                        lst = dict(attr.GetType)
                    Else
                        lst = New Collections.Generic.List(Of Attribute)
                        dict.Add(attr.GetType, lst)
                    End If
                    lst.Add(attr)
                Next

                For Each attr As Attribute In filter
                    If dict.ContainsKey(attr.GetType) Then
                        Dim matched As Boolean = False
                        For Each attr2 As Attribute In dict(attr.GetType)
                            ' The search stops at the first attribute that matches.
                            matched = matched Or attr2.Match(attr)
                            If matched Then Exit For
                        Next
                        If Not matched Then Return False
                    Else
                        If Not attr.IsDefaultAttribute() Then Return False
                    End If
                Next
            End If

            Return True
        End Function

        ''' <summary>
        ''' May be Nothing; the attribute copy, GetComponentName and GetProperties each check for
        ''' that case.
        ''' </summary>
        Protected _instance As T
        Protected _defaultProperty As PropertyInfoDescriptor
        Protected _defaultEvent As EventInfoDescriptor
        Protected _converter As TypeConverter
        Private _attributes As AttributeCollection
        ''' <summary>
        ''' Keyed by the editor base type that GetEditor is asked for.
        ''' </summary>
        Protected _editors As New System.Collections.Generic.Dictionary(Of Type, Object)
    End Class

End Namespace

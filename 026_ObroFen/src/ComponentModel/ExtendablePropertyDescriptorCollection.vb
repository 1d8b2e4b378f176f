' Lets a name lookup that finds no descriptor ask for one and keep it. The protected constructor
' fills both the base collection and a name dictionary. The public constructor then stores the
' callback. NewPropertyDescriptorSupported decides whether the indexer may call
' NewPropertyDescriptor at all. A descriptor created this way is added to the base collection, or
' to the dictionary when the name is Nothing, so later lookups find it without creating it again.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic

Namespace ComponentModel
    Public Class ExtendablePropertyDescriptorCollection
        Inherits PropertyDescriptorCollection

        ''' <summary>
        ''' With Nothing here, the indexer returns Nothing for unknown names, unless a subclass
        ''' overrides NewPropertyDescriptorSupported and NewPropertyDescriptor.
        ''' </summary>
        Protected _missingPropertyCallback As Func(Of String, PropertyDescriptor)

        Public Sub New(missingPropertyCallback As Func(Of String, PropertyDescriptor), ParamArray properties() As PropertyDescriptor)
            MyClass.New(properties)
            Me._missingPropertyCallback = missingPropertyCallback
        End Sub

        Protected Sub New(ParamArray properties() As PropertyDescriptor)
            MyBase.New(properties)
            If properties IsNot Nothing Then
                For Each pd As PropertyDescriptor In properties
                    Dim name As String = pd.Name
                    ' The first descriptor with a given name is kept in the dictionary. Later
                    ' duplicates stay in the base collection only.
                    If Not _properties.ContainsKey(name) Then _properties.Add(name, pd)
                Next
            End If
        End Sub

        Protected _properties As New AllowNullDictionary(Of String, PropertyDescriptor)

        Default Public Overrides ReadOnly Property Item(name As String) As PropertyDescriptor
            Get
                ' Searched directly, because the base Find caches hits and keeps returning removed
                ' descriptors.
                Dim existing As PropertyDescriptor = If(name IsNot Nothing, Me.Cast(Of PropertyDescriptor)().FirstOrDefault(Function(pd) pd.Name = name), Nothing)
                If existing IsNot Nothing Then
                    Return existing
                ElseIf name Is Nothing AndAlso _properties.ContainsKey(name) Then
                    Return _properties(name)
                ElseIf NewPropertyDescriptorSupported Then
                    Dim propertyDescriptor As PropertyDescriptor = NewPropertyDescriptor(name)
                    If propertyDescriptor IsNot Nothing Then
                        ' Created descriptors are cached, so the callback runs once per name. When
                        ' it returns Nothing, it runs again on the next lookup.
                        ' A descriptor for a Nothing name is cached but not added to the base
                        ' collection.
                        If name Is Nothing Then _properties.Add(name, propertyDescriptor) Else Me.Add(propertyDescriptor)
                    End If
                    Return propertyDescriptor
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Protected Overridable Function NewPropertyDescriptor(name As String) As PropertyDescriptor
            Return _missingPropertyCallback.Invoke(name)
        End Function

        ''' <summary>
        ''' Subclasses can override this together with NewPropertyDescriptor to supply descriptors
        ''' without any callback.
        ''' </summary>
        Protected Overridable ReadOnly Property NewPropertyDescriptorSupported() As Boolean
            Get
                Return _missingPropertyCallback IsNot Nothing
            End Get
        End Property

    End Class
End Namespace

' Presents an observable list of extensions as a PDF/A extension schema with a fixed description.
' Every collection member forwards to the single Items collection. Subscribers to PropertyChanged
' and CollectionChanged are attached straight to Items and the custom RaiseEvent blocks are empty,
' so all notifications come from the inner collection, not from this object. Subclasses react to
' changes by passing startHandling or calling StartCollectionChangedHandling, which routes Items
' changes to the overridable CollectionChangedEventHandler. Add funnels through the overridable
' InsertItem, giving subclasses one hook for insertions, while GetProperty searches the items for
' an extension property by name.
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.Linq
Imports MELVANIA.Collections

Namespace Pdf.Xmp.PdfA

    Public Class ExtensionSchema
        Implements IObservableCollection(Of IExtension), IExtensionSchema

        ''' <summary>
        ''' Set once in a constructor and afterwards only read through Description.
        ''' </summary>
        Private _Description As IExtensionSchemaDescription

#Region "Fields"
        ''' <summary>
        ''' Backing store for every collection member: either a fresh list, or in the schema-based
        ''' constructors the other schema itself, so both objects then share the same items.
        ''' </summary>
        Private Items As IObservableCollection(Of IExtension)
#End Region

        ''' <summary>
        ''' Public construction never starts change handling; only subclasses can opt in through the
        ''' protected overload.
        ''' </summary>
        Public Sub New(extensionSchemaDescription As IExtensionSchemaDescription)
            Me.New(extensionSchemaDescription, False)
        End Sub

        Protected Sub New(extensionSchemaDescription As IExtensionSchemaDescription, startHandling As Boolean)
            Me.Items = New MELVANIA.Collections.ObservableList(Of IExtension)
            Me._Description = extensionSchemaDescription

            ' Handling is hooked only after Items has been assigned, because
            ' StartCollectionChangedHandling subscribes to Items.
            If startHandling Then
                StartCollectionChangedHandling()
            End If
        End Sub

        Protected Sub New(schema As IExtensionSchema)
            Me.New(schema, False)
        End Sub

        Protected Sub New(schema As IExtensionSchema, startHandling As Boolean)
            ' DirectCast throws InvalidCastException unless schema is also an
            ' IObservableCollection(Of IExtension); the reference is reused rather than copied, so
            ' changes made through either object show in both.
            Me.Items = DirectCast(schema, IObservableCollection(Of IExtension))
            Me._Description = schema.Description

            If startHandling Then
                StartCollectionChangedHandling()
            End If
        End Sub

#Region "Events"

        Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
            AddHandler(ByVal value As PropertyChangedEventHandler)
                ' Nothing is stored here: the delegate is registered on Items, so removal must
                ' pass the same delegate to reach it there.
                Dim notifyPropertyChanged As INotifyPropertyChanged = Items

                AddHandler notifyPropertyChanged.PropertyChanged, value
            End AddHandler

            RemoveHandler(ByVal value As PropertyChangedEventHandler)
                Dim notifyPropertyChanged As INotifyPropertyChanged = Items

                RemoveHandler notifyPropertyChanged.PropertyChanged, value
            End RemoveHandler

            RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            End RaiseEvent

        End Event

        Public Custom Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
            AddHandler(ByVal value As NotifyCollectionChangedEventHandler)
                ' Like PropertyChanged, subscriptions live on Items; subscribing here is the same
                ' as subscribing to the inner collection.
                Dim notifyCollectionChanged As INotifyCollectionChanged = Items

                AddHandler notifyCollectionChanged.CollectionChanged, value
            End AddHandler

            RemoveHandler(ByVal value As NotifyCollectionChangedEventHandler)
                Dim notifyCollectionChanged As INotifyCollectionChanged = Items

                RemoveHandler notifyCollectionChanged.CollectionChanged, value
            End RemoveHandler

            RaiseEvent(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
            End RaiseEvent
        End Event

        ''' <summary>
        ''' Empty by default; override to react to Items changes, which reach this method only after
        ''' StartCollectionChangedHandling has registered it.
        ''' </summary>
        Protected Overridable Sub CollectionChangedEventHandler(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
        End Sub

#End Region

        Public ReadOnly Property Description As IExtensionSchemaDescription Implements IExtensionSchema.Description
            Get
                Return Me._Description
            End Get
        End Property

        Public Overloads ReadOnly Property Count As Integer Implements ICollection(Of IExtension).Count
            Get
                Return Me.Items.Count
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of IExtension).IsReadOnly
            Get
                Return Me.Items.IsReadOnly
            End Get
        End Property

        Protected Function StartCollectionChangedHandling() As Boolean
            ' Returns the TryAddHandler result; StopCollectionChangedHandling passes the same
            ' method, so the registration can be removed again.
            Return CollectionChangedHandler.TryAddHandler(Items, AddressOf CollectionChangedEventHandler)
        End Function

        Protected Function StopCollectionChangedHandling() As Boolean
            Return CollectionChangedHandler.TryRemoveHandler(Items, AddressOf CollectionChangedEventHandler)
        End Function

        Public Overloads Function GetProperty(name As String) As IExtensionProperty Implements IExtensionSchema.GetProperty
            ' Linear search that skips items not implementing IExtensionProperty and compares Name
            ' ordinally, ignoring case, so a request for "foo" matches an item named "FOO".
            ' Returns the first match when several match, and Nothing when none do.
            Return DirectCast(Me.Items.FirstOrDefault(Function(x)
                                                          Dim extensionProperty As IExtensionProperty = TryCast(x, IExtensionProperty)
                                                          If extensionProperty Is Nothing Then
                                                              Return False
                                                          End If
                                                          Return String.Equals(extensionProperty.Name, name, StringComparison.OrdinalIgnoreCase)
                                                      End Function), IExtensionProperty)
        End Function

        Public Overloads Sub CopyTo(array() As IExtension, arrayIndex As Integer) Implements ICollection(Of IExtension).CopyTo
            Me.Items.CopyTo(array, arrayIndex)
        End Sub

        Public Overloads Function Contains(item As IExtension) As Boolean Implements ICollection(Of IExtension).Contains
            Return Me.Items.Contains(item)
        End Function

        Public Overridable Overloads Sub Add(item As IExtension) Implements ICollection(Of IExtension).Add
            ' Passes Count, the end position, as the index, so with 3 items an override of
            ' InsertItem receives 3.
            InsertItem(Me.Count, item)
        End Sub

        Protected Overridable Sub InsertItem(index As Integer, item As IExtension)
            ' Appends to Items without using index; the base Add always passes the end position
            ' anyway.
            Me.Items.Add(item)
        End Sub

        ''' <summary>
        ''' Remove and Clear go straight to Items, without a hook like InsertItem; override these
        ''' members to intercept removals.
        ''' </summary>
        Public Overridable Overloads Function Remove(item As IExtension) As Boolean Implements ICollection(Of IExtension).Remove
            Return Me.Items.Remove(item)
        End Function

        Public Overridable Overloads Sub Clear() Implements ICollection(Of IExtension).Clear
            Me.Items.Clear()
        End Sub

        Public Overloads Function GetEnumerator() As IEnumerator(Of IExtension) Implements IEnumerable(Of IExtension).GetEnumerator
            Return Me.Items.GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Non-generic enumeration also comes from Items, so both enumerators walk the same
            ' sequence.
            Return DirectCast(Me.Items, System.Collections.IEnumerable).GetEnumerator()
        End Function

    End Class

End Namespace

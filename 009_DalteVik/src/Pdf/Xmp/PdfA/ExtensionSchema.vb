' Keeps this library's extension schema collection and an Aspose XMP PDF/A extension schema in
' step. Each field or property added to the collection is copied into a new Aspose object and
' appended to the Aspose schema, and removal takes those copies out again. A weak table maps each
' added item to its Aspose copies, so they can be found on removal. Loading from an existing
' Aspose schema wraps its objects without copying and starts change handling only afterwards. XML
' output is produced by the Aspose schema alone.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Pdf.Xmp.PdfA
Imports AsposeObject = Aspose.Pdf.XmpPdfAExtensionObject
Imports AsposeSchema = Aspose.Pdf.XmpPdfAExtensionSchema
Imports AsposeSchemaDescription = Aspose.Pdf.XmpPdfAExtensionSchemaDescription
Namespace Pdf.Xmp.PdfA
    <DebuggerDisplay("Prefix={Description.Prefix}, Count={Count}")>
    Public Class ExtensionSchema
        Inherits MELVANIA.Documents.Pdf.Xmp.PdfA.ExtensionSchema
        ''' <summary>
        ''' Receives the Aspose object of every mirrored item; GetSchemaXml and GetValuesXml read
        ''' only from this schema.
        ''' </summary>
        Friend AsposeExtensionSchema As AsposeSchema
        ''' <summary>
        ''' An add can run InsertItemCore twice (InsertItem and the Add notification), so an item can
        ''' have more than one copy in the Aspose schema.
        ''' </summary>
        Private ReadOnly insertedObjects As New ConditionalWeakTable(Of MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension, List(Of AsposeObject))()

        Public Sub New(prefix As String, [namespace] As String)
            ' An empty description is passed on when none is given.
            Me.New(prefix, [namespace], String.Empty)
        End Sub
        Public Sub New(prefix As String, [namespace] As String, description As String)
            Me.New(New ExtensionSchemaDescription(prefix, [namespace], description))
        End Sub
        Public Sub New(extensionSchema As IExtensionSchema)
            MyBase.New(extensionSchema)
            ' Builds a new Aspose schema from this instance's description, then adds an Aspose
            ' copy of each source item through InsertItemCore.
            Dim AsposeExtensionSchemaDescription As New AsposeSchemaDescription(Me.Description.Prefix, Me.Description.Namespace, Me.Description.Description)
            Me.AsposeExtensionSchema = New AsposeSchema(AsposeExtensionSchemaDescription)
            For Each extension_ As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension In extensionSchema
                Me.InsertItemCore(extension_)
            Next
        End Sub
        Public Sub New(extensionSchemaDescription As IExtensionSchemaDescription)
            ' Reuses the description when it already is this library's ExtensionSchemaDescription,
            ' otherwise wraps it in one first.
            Me.New(If(TryCast(extensionSchemaDescription, ExtensionSchemaDescription), New ExtensionSchemaDescription(extensionSchemaDescription)))
        End Sub
        Public Sub New(extensionDataDescription As ExtensionSchemaDescription)
            ' Starts an empty Aspose schema on the description's own Aspose object.
            Me.New(New AsposeSchema(extensionDataDescription.AsposeObject))
        End Sub
        Friend Sub New(extensionSchema As AsposeSchema)
            MyBase.New(New ExtensionSchemaDescription(extensionSchema.Description), False)
            Me.AsposeExtensionSchema = extensionSchema
            ' Wraps each existing Aspose object without copying it, so edits through a wrapper
            ' change the loaded schema directly. Properties are tested first because an Aspose
            ' property is also accepted as a field, and testing fields first would wrap it as a
            ' plain field. Objects of any other type are skipped.
            For Each extension_ As AsposeObject In extensionSchema.Objects
                Dim asposeProperty As Aspose.Pdf.XmpPdfAExtensionProperty = TryCast(extension_, Aspose.Pdf.XmpPdfAExtensionProperty)
                If asposeProperty IsNot Nothing Then
                    ' MyBase.InsertItem bypasses this class's InsertItem override, so nothing is
                    ' added to the Aspose schema a second time.
                    MyBase.InsertItem(Me.Count, New ExtensionProperty(asposeProperty))
                Else
                    Dim asposeField As Aspose.Pdf.XmpPdfAExtensionField = TryCast(extension_, Aspose.Pdf.XmpPdfAExtensionField)
                    If asposeField IsNot Nothing Then
                        MyBase.InsertItem(Me.Count, New ExtensionField(asposeField))
                    End If
                End If
            Next
            ' Started only after the loop, so inserting the loaded wrappers does not go through
            ' the Add notification path that would append their objects to the Aspose schema
            ' again.
            MyBase.StartCollectionChangedHandling()
        End Sub
        ''' <summary>
        ''' Added items get new Aspose copies and removed items lose their tracked copies. Other
        ''' actions, such as Replace or Reset, only reach the base handler.
        ''' </summary>
        Protected Overrides Sub CollectionChangedEventHandler(sender As Object, e As NotifyCollectionChangedEventArgs)
            MyBase.CollectionChangedEventHandler(sender, e)
            Select Case e.Action
                Case NotifyCollectionChangedAction.Add
                    If Not e.NewItems Is Nothing Then
                        For Each item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension In e.NewItems.OfType(Of MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension)()
                            Me.InsertItemCore(item)
                        Next
                    End If
                Case NotifyCollectionChangedAction.Remove
                    If Not e.OldItems Is Nothing Then
                        For Each item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension In e.OldItems.OfType(Of MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension)()
                            Me.RemoveCore(item)
                        Next
                    End If
            End Select
        End Sub
        ''' <summary>
        ''' Items the collection holds but that were never mirrored, such as unsupported types, do
        ''' not appear in this output.
        ''' </summary>
        Public Function GetSchemaXml(xmlDocument As XmlDocument) As XmlElement
            Return Invoker.Invoke(Function() As XmlElement
                                      Return Me.AsposeExtensionSchema.GetSchemaXml(xmlDocument)
                                  End Function)
        End Function
        Public Sub GetValuesXml(xmlDocument As XmlDocument, rootElement As XmlElement)
            Invoker.Invoke(Sub()
                               Me.AsposeExtensionSchema.GetValuesXml(xmlDocument, rootElement)
                           End Sub)
        End Sub
        Public Sub AddString(name As String, value As String)
            ' Uses a placeholder description text.
            Me.AddString(name, value, "[No description]")
        End Sub
        Public Sub AddString(name As String, value As String, description As String)
            ' Strings are stored as Text-typed properties in the External category.
            Dim newProperty As New ExtensionProperty(name, value, MELVANIA.Documents.Pdf.Xmp.PdfA.ValueType.Text, MELVANIA.Documents.Pdf.Xmp.PdfA.ExtensionCategory.External, description)
            Me.Add(newProperty)
        End Sub
        ''' <summary>
        ''' Rejects Nothing before touching the base list, then mirrors the item. The index affects
        ''' only this library's list; the Aspose copy is always appended.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            MyBase.InsertItem(index, item)
            Invoker.Invoke(Of MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension)(AddressOf Me.InsertItemCore, item)
        End Sub
        ''' <summary>
        ''' Properties are checked before fields because an ExtensionProperty also implements
        ''' IExtensionField. Each call makes a new Aspose copy, even for an item that is already an
        ''' Extension wrapper, records it against the item, then appends it. Unsupported types are
        ''' only logged.
        ''' </summary>
        Private Sub InsertItemCore(item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension)
            If item IsNot Nothing Then
                Dim extensionProprety As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionProperty = TryCast(item, MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionProperty)
                If extensionProprety IsNot Nothing Then
                    Dim schemaDescription As New ExtensionProperty(extensionProprety)
                    Me.TrackInserted(item, schemaDescription)
                    Me.InsertItemCore(schemaDescription)
                Else
                    Dim fieldItem As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionField = TryCast(item, MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionField)
                    If fieldItem IsNot Nothing Then
                        Dim schemaDescription As New ExtensionField(fieldItem)
                        Me.TrackInserted(item, schemaDescription)
                        Me.InsertItemCore(schemaDescription)
                    Else
                        Logger.GetOrCreateLogger().Confirm(LogLevel.Notice)?.Log("Insert item of type '" & item.GetType().FullName & "' is not supported.")
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Appends the wrapper's own Aspose object; this overload does no tracking.
        ''' </summary>
        Private Sub InsertItemCore(item As Extension)
            If item IsNot Nothing Then
                Me.AsposeExtensionSchema.Add(item.AsposeObject)
            End If
        End Sub
        Private Sub TrackInserted(item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension, copy As Extension)
            ' GetOrCreateValue starts an empty list the first time an item is seen, so every copy
            ' made for the same item collects in one list.
            Me.insertedObjects.GetOrCreateValue(item).Add(copy.AsposeObject)
        End Sub
        ''' <summary>
        ''' Removes the Aspose copies before the list entry. Because RemoveCore always returns True,
        ''' the result equals the base list's result.
        ''' </summary>
        Public Overrides Function Remove(item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension) As Boolean
            Dim result As Boolean = Me.RemoveCore(item)
            Return MyBase.Remove(item) And result
        End Function
        Private Function RemoveCore(item As MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension) As Boolean
            Dim copies As List(Of AsposeObject) = Nothing
            ' A tracked item loses all of its Aspose copies and its table entry at once, so a
            ' later call for the same item finds nothing tracked and takes the other branch.
            If item IsNot Nothing AndAlso Me.insertedObjects.TryGetValue(item, copies) Then
                Me.insertedObjects.Remove(item)
                For Each insertedObject In copies
                    Invoker.Invoke(Of AsposeObject)(AddressOf Me.Remove, insertedObject)
                Next
            Else
                ' Untracked wrappers, such as those loaded from an existing Aspose schema, are
                ' removed by their own Aspose object.
                Invoker.Invoke(Of Extension)(AddressOf Me.Remove, TryCast(item, Extension))
            End If
            Return True
        End Function
        Friend Overloads Sub Remove(item As Extension)
            Me.Remove(item?.AsposeObject)
        End Sub
        Friend Overloads Sub Remove(item As AsposeObject)
            Me.AsposeExtensionSchema.Remove(item)
        End Sub
        ''' <summary>
        ''' Clears both sides: the base list and every object in the Aspose schema, including loaded
        ''' ones.
        ''' </summary>
        Public Overrides Sub Clear()
            MyBase.Clear()
            Invoker.Invoke(AddressOf Me.AsposeExtensionSchema.Objects.Clear)
        End Sub
    End Class
    ''' <summary>
    ''' Obsolete as an error, so any use fails to compile; it only forwards to ExtensionSchema's
    ''' constructors.
    ''' </summary>
    <Obsolete("jdo 21.10.2019: Use ExtensionSchema instead!", True)>
    Public Class Schema
        Inherits PdfA.ExtensionSchema
        Public Sub New(md As PdfA.ExtensionSchemaDescription)
            MyBase.New(md)
        End Sub
        Public Sub New(prefix As String, ns As String, description As String)
            MyBase.New(prefix, ns, description)
        End Sub
    End Class
End Namespace

' Exposes the standard info fields of an Aspose PDF document as typed properties, and lets callers
' read further entries from the info dictionary or the XMP metadata. Each typed property maps to a
' DocumentInfo member whose name is also its dictionary key. Reads go through GetProperty and
' TryGetValue, and writes through TrySetValue, both by reflection. Property lookups are cached per
' name, so only the first access to a name uses reflection to find it. Read failures are logged
' and yield the type's default value, while a failing setter surfaces as AsposeException.
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents
Imports DalteVik.Pdf.Xmp
Imports DalteVik.Exceptions
Imports System.Collections.Concurrent
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.IDocumentMetadataExtensions

Namespace Pdf
    Public Class DocumentMetadata : Inherits MetadataDictionary : Implements MELVANIA.Documents.Pdf.IDocumentMetadata

        ''' <summary>
        ''' Runtime type of the document's Info object. It is Object when the document or its Info
        ''' is Nothing, and then no name resolves to a property.
        ''' </summary>
        Private ReadOnly _documentInfoType As Type
        ''' <summary>
        ''' Name-to-PropertyInfo cache shared by reads and writes, so that lookups from several
        ''' threads can add entries without extra locking. A name with no matching property is
        ''' cached as Nothing.
        ''' </summary>
        Private ReadOnly _propertyInfoCache As ConcurrentDictionary(Of String, Reflection.PropertyInfo)

        Friend Sub New(document As Aspose.Pdf.Document)
            MyBase.New(document)

            _documentInfoType = If(document?.Info?.GetType(), GetType(Object))

            _propertyInfoCache = New ConcurrentDictionary(Of String, Reflection.PropertyInfo)
        End Sub

        ''' <summary>
        ''' Returns the Info property's value only when the Info dictionary contains the key;
        ''' otherwise it returns Nothing. A missing or unreadable property is logged as a warning,
        ''' and a getter that throws is logged; both cases return Nothing.
        ''' </summary>
        Public Function GetProperty(name As String) As Object
            Dim value As Object = Nothing

            If Me.Document.Info.ContainsKey(name) Then
                Dim info = GetPropertyInfo(name)

                ' info?.CanRead is Nothing when no property was found, and If treats that as
                ' false, so the warning branch covers both cases.
                If info?.CanRead Then
                    Try
                        value = info.GetValue(Me.Document.Info)
                    Catch ex As Exception
                        Logger.Log(ex)
                    End Try
                Else
                    Logger.Log($"Property '{name}' on Type '{NameOf(Aspose.Pdf.DocumentInfo)}' is not readable", LogLevel.Warning)
                End If
            End If

            Return value
        End Function


        Public Property Author As String Implements MELVANIA.Documents.Pdf.IDocumentMetadata.Author
            Get
                Return TryGetValue(Of String)(NameOf(Aspose.Pdf.DocumentInfo.Author))
            End Get
            Set(value As String)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.Author), value)
            End Set
        End Property

        Public Property Title As String Implements MELVANIA.Documents.Pdf.IDocumentMetadata.Title
            Get
                Return TryGetValue(Of String)(NameOf(Aspose.Pdf.DocumentInfo.Title))
            End Get
            Set(value As String)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.Title), value)
            End Set
        End Property

        Public Property [Date] As DateTime? Implements MELVANIA.Documents.Pdf.IDocumentMetadata.Date
            Get
                Return TryGetValue(Of DateTime?)(NameOf(Aspose.Pdf.DocumentInfo.CreationDate))
            End Get
            Set(value As DateTime?)
                ' Assigning Nothing leaves the stored creation date unchanged. The value is
                ' unwrapped to DateTime so TrySetValue takes the typed path even when the key is
                ' not yet in Info.
                If value Is Nothing Then Return
                TrySetValue(Of DateTime)(NameOf(Aspose.Pdf.DocumentInfo.CreationDate), value.Value)
            End Set
        End Property

        Public Property DateTimeZone As TimeSpan
            Get
                ' When the key is absent or cannot be converted, the default TimeSpan is returned,
                ' so a missing zone reads as zero.
                Return TryGetValue(Of TimeSpan)(NameOf(Aspose.Pdf.DocumentInfo.CreationTimeZone))
            End Get
            Set(value As TimeSpan)
                ' A zone set while the key is absent is added to Info as its ToString text, for
                ' example "02:00:00" for two hours.
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.CreationTimeZone), value)
            End Set
        End Property

        Public Property ModifiedDate As DateTime?
            Get
                Return TryGetValue(Of DateTime?)(NameOf(Aspose.Pdf.DocumentInfo.ModDate))
            End Get
            Set(value As DateTime?)
                If value Is Nothing Then Return
                TrySetValue(Of DateTime)(NameOf(Aspose.Pdf.DocumentInfo.ModDate), value.Value)
            End Set
        End Property

        Public Property ModifiedTimeZone As TimeSpan
            Get
                Return TryGetValue(Of TimeSpan)(NameOf(Aspose.Pdf.DocumentInfo.ModTimeZone))
            End Get
            Set(value As TimeSpan)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.ModTimeZone), value)
            End Set
        End Property

        Public Property Producer As String
            Get
                Return TryGetValue(Of String)(NameOf(Aspose.Pdf.DocumentInfo.Producer))
            End Get
            Set(value As String)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.Producer), value)
            End Set
        End Property

        Public Property Creator As String
            Get
                Return TryGetValue(Of String)(NameOf(Aspose.Pdf.DocumentInfo.Creator))
            End Get
            Set(value As String)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.Creator), value)
            End Set
        End Property

        Public Property Keywords As String
            Get
                Return TryGetValue(Of String)(NameOf(Aspose.Pdf.DocumentInfo.Keywords))
            End Get
            Set(value As String)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.Keywords), value)
            End Set
        End Property

        Public Property Subject As String Implements MELVANIA.Documents.Pdf.IDocumentMetadata.Subject
            Get
                Return TryGetValue(Of String)(NameOf(Aspose.Pdf.DocumentInfo.Subject))
            End Get
            Set(value As String)
                TrySetValue(NameOf(Aspose.Pdf.DocumentInfo.Subject), value)
            End Set
        End Property

        Private Function GetPropertyInfo(name As String) As Reflection.PropertyInfo
            Return _propertyInfoCache.GetOrAdd(name, AddressOf _documentInfoType.GetProperty)
        End Function

        ''' <summary>
        ''' Converts the reflected value to T with CTypeDynamic. Return Nothing in a generic method
        ''' yields T's default: a String gives Nothing, a TimeSpan gives TimeSpan.Zero and a
        ''' DateTime? gives Nothing.
        ''' </summary>
        Private Function TryGetValue(Of T)(key As String) As T
            Dim value = GetProperty(key)
            If value Is Nothing Then Return Nothing

            Try
                Return CTypeDynamic(Of T)(value)
            Catch ex As Exception
                ex.Log()
            End Try
            Return Nothing
        End Function

        Private Sub TrySetValue(Of T)(key As String, value As T)
            ' A key missing from Info is added as text from ToString instead of through the typed
            ' property. A DateTime always goes through the typed property, and a Nothing value adds
            ' a Nothing string.
            If Not Me.Document.Info.ContainsKey(key) AndAlso GetType(T) IsNot GetType(DateTime) Then
                Me.Document.Info.Add(key, value?.ToString())
                Return
            End If

            Dim info = GetPropertyInfo(key)

            ' As in GetProperty, a missing property makes CanWrite Nothing and leads to the
            ' warning. A setter that throws is rethrown wrapped in AsposeException rather than
            ' logged.
            If info?.CanWrite Then
                Try
                    info.SetValue(Me.Document.Info, value)
                Catch ex As Exception
                    Throw New AsposeException(ex)
                End Try
            Else
                Logger.Log($"Property '{key}' on Type '{NameOf(Aspose.Pdf.DocumentInfo)}' is not writeable", LogLevel.Warning)
            End If
        End Sub

        Public Overloads Sub Add(prefix As String, name As String, value As Object) Implements MELVANIA.Documents.Pdf.IDocumentMetadata.Add
            ' The prefix must resolve to a namespace URI in the document's XMP metadata. A blank
            ' result stops the call with NotSupportedException before anything is stored.
            Dim ns = Me.Document.Metadata.GetNamespaceUriByPrefix(prefix)
            If String.IsNullOrWhiteSpace(ns) Then Throw New NotSupportedException("Could not found a valid namespace for the given prefix")
            Me.Add(prefix, name, value, ns)
        End Sub

        Public Overloads Sub Add(name As String, value As Object) Implements MELVANIA.Documents.IDocumentMetadata.Add
            MyBase.Add(name, value)
        End Sub

        ''' <summary>
        ''' Looks up the name first in the Info dictionary, returning its text. If it is not there,
        ''' the name is looked up in the XMP metadata and the value is converted by XmpValueFactory.
        ''' Returns Nothing when neither has it or the XMP value cannot be converted.
        ''' </summary>
        Public Overloads Function [Get](name As String) As Object
            Return Invoker.Invoke(Of String, Object)(
                      Function(x)
                          Dim val = String.Empty
                          Dim xmpValue As Aspose.Pdf.XmpValue = Nothing

                          If Document.Info.TryGetValue(x, val) Then
                              Return val
                          ElseIf Me.Document.Metadata.TryGetValue(name, xmpValue) Then
                              Dim res As Object = Nothing

                              If XmpValueFactory.TryGetXmpValue(xmpValue, res) Then
                                  Return res
                              End If
                          End If
                          Return Nothing
                      End Function, name)
        End Function

    End Class
End Namespace

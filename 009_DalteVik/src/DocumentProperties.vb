Imports System.ComponentModel
Imports System.Collections.Concurrent
Imports System.Collections.ObjectModel

''' <summary>
''' Word-Documnते Custom Properties को Represent करता है
''' </summary>
Public Class DocumentProperties
    Inherits ObservableCollection(Of DocumentProperty)
    Implements IDisposable
    Implements MELVANIA.Documents.IDocumentMetadata

    Private disposedValue As Boolean                ' To detect redundant calls

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes repeated Dispose calls do nothing.
        If Not Me.disposedValue Then
            If disposing Then
                ' Items are disposed before Clear removes them, so anyone still holding an
                ' item reference holds a disposed object.
                For Each itm In Me.Items
                    itm.Dispose()
                Next
                ' NOTE: large fields to null.
                Me.Clear()
            End If
        End If
        ' The flag is set even when disposing is False, so managed cleanup is never tried
        ' later.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="properties">Properties (Liste)</param>
    ''' <remarks></remarks>
    Protected Sub New(properties As IEnumerable(Of DocumentProperty))
        Me.New()
        ' MyBase.Add goes through InsertItem, so each item gets its PropertyChanged handler.
        For Each p As DocumentProperty In properties
            MyBase.Add(p)
        Next
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="dict">Eine Fremde Dictionary Items en</param>
    ''' <remarks></remarks>
    Friend Sub New(dict As IDictionary)
        ' A Nothing dictionary leaves the collection empty. Keys are turned into names with
        ' ToString.
        If dict IsNot Nothing Then
            For Each e As DictionaryEntry In dict
                Me.Add(e.Key.ToString, e.Value)
            Next
        End If
    End Sub

#Region "Custom Implementations"

    Protected Overrides Sub InsertItem(index As Integer, item As DocumentProperty)
        MyBase.InsertItem(index, item)
        ' Every item change is passed on as ItemPropertyChanged, with the item itself as
        ' sender.
        AddHandler item.PropertyChanged, AddressOf Me.OnItemPropertyChanged
    End Sub

    ''' <summary>
    ''' Normale Property Interface
    ''' </summary>
    ''' <param name="name">Name der Property</param>
    ''' <param name="value">Wert der Property</param>
    ''' <remarks></remarks>
    Friend Overloads Sub Add(name As String, value As Object)
        MyBase.Add(New DocumentProperty(name, value))
    End Sub

    ''' <summary>
    ''' Interface calls go to the plain name and value overload, so they create DocumentProperty
    ''' items, not FormProperty items.
    ''' </summary>
    Private Sub IDocumentMetadata_Add(name As String, value As Object) Implements MELVANIA.Documents.IDocumentMetadata.Add
        Me.Add(name, value)
    End Sub

    ''' <summary>
    ''' Form Property Interface
    ''' </summary>
    ''' <param name="dt">Der Document-Type</param>
    ''' <param name="name">Name der Property</param>
    ''' <param name="value">Wert der Property</param>
    ''' <remarks></remarks>
    Friend Overloads Sub Add(dt As DocumentType, name As String, value As Object)
        ' MyBase.Add goes through InsertItem, so CollectionChanged is raised and
        ' ItemPropertyChanged is wired up for items added here.
        MyBase.Add(New FormProperty(name, value, dt))
    End Sub

    ''' <summary>
    ''' Indexer Item getter ber ein Namen
    ''' </summary>
    ''' <param name="name">Item Name als String</param>
    ''' <remarks></remarks>
    Default Public Overloads Property Item(name As String) As DocumentProperty
        Get
            Dim index = Me.IndexOf(name)
            If index <> -1 Then
                Return MyBase.Item(index)
            End If
            Return Nothing
        End Get
        Set(value As DocumentProperty)
            Dim index = Me.IndexOf(name)
            If index <> -1 Then
                ' This replaces the slot through the base indexer, which raises CollectionChanged.
                ' The handler moves from the old item to the new one. If the name is unknown,
                ' nothing happens.
                RemoveHandler Me.Items(index).PropertyChanged, AddressOf Me.OnItemPropertyChanged
                MyBase.Item(index) = value
                If value IsNot Nothing Then
                    AddHandler value.PropertyChanged, AddressOf Me.OnItemPropertyChanged
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Liste die existierende Property Namen zurck
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Names As List(Of String)
        Get
            ' This returns a snapshot copy. Changing the list does not change the collection.
            Return (From x As DocumentProperty In Me.Items Select x.Name).ToList()
        End Get
    End Property

    ''' <summary>
    ''' Ermittelt alle Values in eine List
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Values As List(Of Object)
        Get
            ' This returns a snapshot in collection order, matching Names item for item.
            Return (From x As DocumentProperty In Me.Items Select x.Value).ToList()
        End Get
    End Property

    ''' <summary>
    ''' Stellt dar, ob der Satz eine Property ein bestimmter Namen enthlt
    ''' </summary>
    ''' <param name="name">Name der Property</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ContainsName(name As String) As Boolean
        Return Me.IndexOf(name) <> -1
    End Function

    Friend Shadows Function IndexOf(name As String) As Integer
        Dim p = (From x In Me.Items Where String.Compare(x.Name, name, StringComparison.OrdinalIgnoreCase) = 0).FirstOrDefault
        ' FirstOrDefault gives Nothing when no name matches, and IndexOf(Nothing) then returns
        ' -1. Matching ignores case and the first match wins, so with "Title" and "TITLE" both
        ' present, only the first can be reached by name.
        Return MyBase.IndexOf(p)
    End Function

    ''' <summary>
    ''' Stellt ein Event dar, der ausgelst wird, wenn die eine von ihren Entitten Inhalte sich gendert haben.
    ''' </summary>
    ''' <param name="sender">Das Ausgelste Event erzeugende Objekt</param>
    ''' <param name="e">Event Parameter</param>
    ''' <remarks></remarks>
    Public Event ItemPropertyChanged(sender As Object, e As PropertyChangedEventArgs)

    ''' <summary>
    ''' Lst den ItemPropertyChangedEvent. Wird standardmig von dem sich gendert Item ausgelst
    ''' </summary>
    ''' <param name="sender">Absender des Events (Standardmig wird das sich gendert Item bertragen)</param>
    ''' <param name="e">Event Information</param>
    ''' <remarks></remarks>
    Protected Sub OnItemPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        RaiseEvent ItemPropertyChanged(sender, e)
    End Sub

    Protected Overrides Sub OnPropertyChanged(e As PropertyChangedEventArgs)
        MyBase.OnPropertyChanged(e)
    End Sub


    ''' <summary>
    ''' Erlaubt der Werte einer Property in einer effizientere Art abrufen (ohne Casting)
    ''' </summary>
    ''' <param name="propertyName">Name der Property</param>
    ''' <returns>Wert als Object (Dynmisch ist mglich zu casting)</returns>
    ''' <remarks></remarks>
    Private Function [Get](propertyName As String) As Object Implements MELVANIA.Documents.IDocumentMetadata.Get, MELVANIA.Documents.IDocumentMetadata.GetProperty
        ' Returns Nothing when the name is missing.
        Return Me(propertyName)?.Value
    End Function

    Private Function GetPropertyValueString(propertyName As String) As String
        Return GetPropertyValue(Of String)(propertyName)
    End Function

    Private Function GetPropertyValueDate(propertyName As String) As Date
        Return GetPropertyValue(Of Date)(propertyName)
    End Function

    Private Function GetPropertyValue(Of RT)(propertyName As String) As RT
        Dim dp = Me(propertyName)
        ' A missing property gives the default of RT. For Date that is Date.MinValue, not
        ' Nothing, so the Date property checks for a "Date" entry first.
        If dp Is Nothing Then Return CType(Nothing, RT)
        ' This throws if the stored value cannot be converted to RT.
        Return CTypeDynamic(Of RT)(dp.Value)
    End Function

    Private Sub SetPropertyValue(propertyName As String, value As Object)
        If Me.ContainsName(propertyName) Then
            ' An existing entry is updated in place rather than replaced, so its position and
            ' event handler stay the same.
            Me(propertyName).Value = value
        Else
            ' A missing name is appended, so setting a helper property also creates its entry.
            Me.Add(propertyName, value)
        End If
    End Sub

#End Region

#Region "Helper Properties"

    ''' <summary>
    ''' Dient dazu festzustellen, dass die Liste ein Title Element enthlt
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function ContainsTitle() As Boolean
        Return Me.ContainsName("Title")
    End Function

    ''' <summary>
    ''' Standard Property Title (Dokument-Titel)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Property Title() As String Implements MELVANIA.Documents.IDocumentMetadata.Title
        Get
            Return GetPropertyValueString("Title")
        End Get
        Set(value As String)
            SetPropertyValue("Title", value)
        End Set
    End Property

    ''' <summary>
    ''' Dient dazu festzustellen, dass die Liste ein Author Element enthlt
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function ContainsAuthor() As Boolean
        Return Me.ContainsName("Author")
    End Function


    ''' <summary>
    ''' Standard Property Author (Dokument-Autor)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Property Author() As String Implements MELVANIA.Documents.IDocumentMetadata.Author
        Get
            Return GetPropertyValueString("Author")
        End Get
        Set(value As String)
            SetPropertyValue("Author", value)
        End Set
    End Property

    Friend Function ContainsDate() As Boolean
        Return Me.ContainsName("Date")
    End Function

    ''' <summary>
    ''' Standard Property Date (Datum)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property [Date]() As Date? Implements MELVANIA.Documents.IDocumentMetadata.Date
        Get
            If Not Me.ContainsDate() Then Return Nothing
            Return GetPropertyValueDate("Date")
        End Get
        Set(value As Date?)
            ' Assigning Nothing leaves an existing Date unchanged; it never removes or clears
            ' it.
            If value.HasValue Then
                SetPropertyValue("Date", value.Value)
            End If
        End Set
    End Property


#End Region


End Class

Namespace Words

    ''' <summary>
    ''' Fasst die Funktionalitt der List zusammen und ermglicht besondere Methoden fr Custom Properties
    ''' </summary>
    Public Class Properties
        Inherits DocumentProperties

        Friend Sub New()
            MyBase.New()
        End Sub

        Private Sub New(items As IDictionary)
            MyBase.New(items)
        End Sub

        Protected Sub New(properties As IEnumerable(Of DocumentProperty))
            MyBase.New(properties)
        End Sub

        ''' <summary>
        ''' Liest die Custom Properties eine Word-Dokument
        ''' </summary>
        ''' <param name="doc">Document object aus der Aspose Bibliothek</param>
        ''' <remarks></remarks>
        Friend Sub New(doc As Aspose.Words.Document)
            Me.New()

            ' Title and Date are always added, even when empty. Author, Keywords and Subject are
            ' added only when they are non-empty.
            Me.Add(DocumentType.Word, "Title", doc.BuiltInDocumentProperties.Title)
            Me.Add(DocumentType.Word, "Date", doc.BuiltInDocumentProperties.LastSavedTime)
            If Not String.IsNullOrEmpty(doc.BuiltInDocumentProperties.Author) Then
                Me.Add(DocumentType.Word, "Author", doc.BuiltInDocumentProperties.Author)
            End If
            If Not String.IsNullOrEmpty(doc.BuiltInDocumentProperties.Keywords) Then
                Me.Add(DocumentType.Word, "Keywords", doc.BuiltInDocumentProperties.Keywords)
            End If
            If Not String.IsNullOrEmpty(doc.BuiltInDocumentProperties.Subject) Then
                Me.Add(DocumentType.Word, "Subject", doc.BuiltInDocumentProperties.Subject)
            End If

            'E-Mail Properties
            If doc.CustomDocumentProperties.Contains(Constants.CUSTOM_PROPERTY_SUBMIT_TO) Then Me.Add(DocumentType.Word, Constants.CUSTOM_PROPERTY_SUBMIT_TO, doc.CustomDocumentProperties(Constants.CUSTOM_PROPERTY_SUBMIT_TO).ToString())
            ' Each submit setting is copied only when the document defines it, and its value is
            ' stored as a string.
            If doc.CustomDocumentProperties.Contains(Constants.CUSTOM_PROPERTY_SUBMIT_SUBJECT) Then Me.Add(DocumentType.Word, Constants.CUSTOM_PROPERTY_SUBMIT_SUBJECT, doc.CustomDocumentProperties(Constants.CUSTOM_PROPERTY_SUBMIT_SUBJECT).ToString())
            If doc.CustomDocumentProperties.Contains(Constants.CUSTOM_PROPERTY_SUBMIT_CAPTION) Then Me.Add(DocumentType.Word, Constants.CUSTOM_PROPERTY_SUBMIT_CAPTION, doc.CustomDocumentProperties(Constants.CUSTOM_PROPERTY_SUBMIT_CAPTION).ToString())
            If doc.CustomDocumentProperties.Contains(Constants.CUSTOM_PROPERTY_FINALIZE_CAPTION) Then Me.Add(DocumentType.Word, Constants.CUSTOM_PROPERTY_FINALIZE_CAPTION, doc.CustomDocumentProperties(Constants.CUSTOM_PROPERTY_FINALIZE_CAPTION).ToString())

            ' This takes the custom properties that have the field prefix and end in the width,
            ' group or pattern suffix, plus any that have the TALDENO prefix. Values are stored as
            ' strings. ToList takes a snapshot before any additions.
            For Each cp As Aspose.Words.Properties.DocumentProperty In (From x As Aspose.Words.Properties.DocumentProperty In doc.CustomDocumentProperties Where (x.Name.StartsWith(Constants.CUSTOM_PROPERTY_PREFIX, StringComparison.OrdinalIgnoreCase) AndAlso (x.Name.EndsWith(Constants.CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX, StringComparison.OrdinalIgnoreCase) OrElse x.Name.EndsWith(Constants.CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX, StringComparison.OrdinalIgnoreCase) OrElse x.Name.EndsWith(Constants.CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX, StringComparison.OrdinalIgnoreCase))) OrElse (x.Name.StartsWith(Constants.TALDENO_PREFIX, StringComparison.OrdinalIgnoreCase))).ToList()
                Me.Add(DocumentType.Word, cp.Name, cp.ToString())
            Next
        End Sub

        Public Function GetRadioButtonGroups() As List(Of DocumentProperties)
            ' This yields one name per group, ignoring case, taken from the first property seen.
            ' For example, group values "A", "a", "B" give "A" and "B". Every group property needs
            ' a value, since ToString is called on it.
            Dim groupNames = (From dp As DocumentProperty In Me.Items Where dp.Name.StartsWith(Constants.CUSTOM_PROPERTY_PREFIX, StringComparison.OrdinalIgnoreCase) AndAlso dp.Name.EndsWith(Constants.CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX, StringComparison.OrdinalIgnoreCase)).Distinct(New RadioGroudNameComparer()).Select(Function(dp) dp.Value.ToString()).ToList()
            Dim res As New List(Of DocumentProperties)

            If groupNames IsNot Nothing Then
                For Each groupName As String In groupNames
                    ' Each group is a new collection holding the same DocumentProperty instances
                    ' as this one. Disposing a returned group disposes those shared items, because
                    ' Dispose calls Dispose on every item.
                    Dim groupProperties As New DocumentProperties()
                    For Each gp As DocumentProperty In (From dp As DocumentProperty In Me.Items Where dp.Name.StartsWith(Constants.CUSTOM_PROPERTY_PREFIX, StringComparison.OrdinalIgnoreCase) AndAlso dp.Name.EndsWith(Constants.CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX, StringComparison.OrdinalIgnoreCase) AndAlso String.Compare(dp.Value.ToString(), groupName, StringComparison.OrdinalIgnoreCase) = 0)
                        groupProperties.Add(gp)
                    Next
                    res.Add(groupProperties)
                Next
            End If

            Return res
        End Function

        Private Class RadioGroudNameComparer
            Implements IEqualityComparer(Of DocumentProperty)

            ''' <summary>
            ''' Compare method used for distinct. 
            ''' </summary>
            ''' <param name="x">The Object one.</param>
            ''' <param name="y">The Object two.</param>
            ''' <returns>Flag indicating wether the objects are the same.</returns>
            ''' <remarks></remarks>
            Public Overloads Function Equals(x As DocumentProperty, y As DocumentProperty) As Boolean Implements IEqualityComparer(Of DocumentProperty).Equals
                If x Is y Then Return True

                If x Is Nothing OrElse y Is Nothing Then
                    Return False
                End If

                ' Same reference, or both Nothing, counts as equal before any string comparison.
                If x.Value Is y.Value Then Return True
                If x.Value Is Nothing OrElse y.Value Is Nothing Then Return False

                ' Equality ignores case through ToUpper. GetHashCode uses the same key, so equal
                ' items hash alike.
                Return x.Value.ToString.ToUpper.Equals(y.Value.ToString.ToUpper)
            End Function

            ''' <summary>
            ''' Return Key for Compare. 
            ''' </summary>
            ''' <param name="obj">The object.</param>
            ''' <returns>The key.</returns>
            ''' <remarks></remarks>
            Public Overloads Function GetHashCode(obj As DocumentProperty) As Integer Implements IEqualityComparer(Of DocumentProperty).GetHashCode
                ' Two Nothing values count as equal in Equals, so they must share a hash code.
                If obj Is Nothing OrElse obj.Value Is Nothing Then Return 0

                Return obj.Value.ToString.ToUpper.GetHashCode
            End Function

        End Class


    End Class

End Namespace

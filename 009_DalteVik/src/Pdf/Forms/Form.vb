' Gives access to the form fields of an Aspose PDF document held by DocumentBase. Each time
' SetDocument receives a document, it builds a FormEditor and a FieldCollection for it, and Close
' drops both before the base closes. Access by name first checks the full name with ContainsField,
' which leads to FieldNotFoundException. The typed getters and setters then check the field type
' and throw InvalidFieldTypeException on a mismatch. List options are added and deleted through
' FormEditor, while values and check states are written on the Aspose field objects.
Imports System.Collections.ObjectModel
Imports System.IO
Imports MELVANIA.Documents.Pdf.Forms
Imports System.Text.RegularExpressions
Imports MELVANIA.Diagnostics.Logging

Namespace Pdf.Forms

    Public Class Form
        Inherits DocumentBase
        Implements IForm

        Public Sub New()
        End Sub

        Public Sub New(filePath As String)
            MyBase.New(filePath)
        End Sub

        Public Sub New(stream As Stream)
            MyBase.New(stream)
        End Sub

        Public Sub New(document As Document)
            MyBase.New(document.GetInternalAsposeDocument)
        End Sub

        Friend Sub New(document As Aspose.Pdf.Document)
            MyBase.New(document)
        End Sub

#Region "properties"

        ''' <summary>
        ''' Nothing until SetDocument receives a document, and Nothing again after Close.
        ''' </summary>
        Public ReadOnly Property Fields As FieldCollection
            Get
                Return _Fields
            End Get
        End Property
        Private _Fields As FieldCollection

        ''' <summary>
        ''' Used for adding and deleting list options; it is assigned and dropped together with
        ''' Fields.
        ''' </summary>
        Friend FormEditor As Aspose.Pdf.Facades.FormEditor

#End Region

#Region "functions"

        Public Shared Function CreateDocument() As Form
            ' Wraps a new, empty Aspose PDF document.
            Return Owning(New Form(New Aspose.Pdf.Document))
        End Function

        ''' <summary>
        ''' A Nothing document leaves the previous FormEditor and Fields in place.
        ''' </summary>
        Protected Overrides Sub SetDocument(document As Aspose.Pdf.Document)
            MyBase.SetDocument(document)
            If Not document Is Nothing Then
                FormEditor = New Aspose.Pdf.Facades.FormEditor(document)
                Me._Fields = New FieldCollection(Me)
            End If
        End Sub

        Public Overrides Sub Close()
            Me.FormEditor = Nothing
            Me._Fields = Nothing
            MyBase.Close()
        End Sub

        Public Function GetFieldNames() As IEnumerable(Of String)
            Return GetFiledNamesCore(String.Empty)
        End Function

        Public Function GetFieldNames(pattern As String) As ReadOnlyCollection(Of String)
            ' The cast holds because GetFiledNamesCore builds a List(Of String).
            Return New ReadOnlyCollection(Of String)(CType(GetFiledNamesCore(pattern), IList(Of String)))
        End Function

        ''' <summary>
        ''' Collects the full names of all fields, skipping a name already collected in another
        ''' case, so the first spelling wins. A pattern, if given, is an unanchored, case-sensitive
        ''' regular expression: "^Addr" keeps "Address1" but drops "HomeAddress". An invalid pattern
        ''' makes the Regex constructor throw ArgumentException.
        ''' </summary>
        Friend Function GetFiledNamesCore(pattern As String) As IEnumerable(Of String)
            Dim rval As List(Of String) = New List(Of String)
            If Document Is Nothing Then
                Throw New InvalidOperationException("Document property may not be empty")
            End If
            Dim isNullOrWhiteSpace As Boolean = String.IsNullOrWhiteSpace(pattern)
            Dim rgx As Regex = If(isNullOrWhiteSpace, Nothing, New Regex(pattern))
            If Document?.Form?.Fields Is Nothing Then
                Logger.Log("Document contains no fields")
            Else
                For Each asposeField In Document.Form.Fields
                    If Not rval.Contains(asposeField.FullName, StringComparer.OrdinalIgnoreCase) Then
                        If isNullOrWhiteSpace Then
                            rval.Add(asposeField.FullName)
                        Else
                            If rgx.Match(asposeField.FullName)?.Success Then
                                rval.Add(asposeField.FullName)
                            End If
                        End If
                    End If
                Next
            End If
            Return rval
        End Function

        Private ReadOnly Property IDocument_Fields As ICollection(Of IField) Implements IForm.Fields
            Get
                Return _Fields
            End Get
        End Property

        Public Sub AddListItem(fieldName As String,
                               itemName As String)
            ' A blank item name is ignored before the field is looked up, so a missing field then
            ' raises no exception.
            If Not String.IsNullOrWhiteSpace(itemName) Then
                If Not ContainsField(fieldName) Then
                    Throw New FieldNotFoundException(fieldName)
                End If
                Me.FormEditor.AddListItem(fieldName, itemName)
            End If
        End Sub

        Public Sub AddListItem(fieldName As String,
                               displayValue As String,
                               exportValue As String)
            If Not String.IsNullOrWhiteSpace(displayValue) Then
                ' An empty export value falls back to the two-argument overload, where the display
                ' value becomes the item. A whitespace-only export value is kept.
                If String.IsNullOrEmpty(exportValue) Then
                    AddListItem(fieldName, displayValue)
                    Exit Sub
                ElseIf Not ContainsField(fieldName) Then
                    Throw New FieldNotFoundException(fieldName)
                End If
                ' The array passes the export value first, then the display value.
                Me.FormEditor.AddListItem(fieldName,
                                          New String() {exportValue,
                                                        displayValue})
            End If
        End Sub

        Public Sub AddListItems(fieldName As String,
                                items As OptionCollection)
            If items?.Count = 0 Then Exit Sub
            If Not ContainsField(fieldName) Then
                Throw New FieldNotFoundException(fieldName)
            End If
            ' Only choice fields are handled. For other types GetField returns Nothing and nothing
            ' changes.
            Dim choiceField = GetField(Of Aspose.Pdf.Forms.ChoiceField)(fieldName)
            If Not choiceField Is Nothing Then
                ' The list is rebuilt from the existing option names. Each name is re-added as
                ' export value, with the display value of the item whose ExportValue matches it
                ' ordinally.
                Dim existingItems = CType(choiceField.Options,
                                          Global.System.Collections.IEnumerable).Cast(Of
                                                                                      Aspose.Pdf.Forms.Option).Select(Function(opt) opt.Name).ToArray
                Dim wasSelected = choiceField.SelectedItems
                ' Clearing first also resets the selection, because ClearListItems sets Selected
                ' to -1.
                Me.ClearListItems(choiceField)
                For Each exportValue In existingItems
                    Dim displayValue = items.FirstOrDefault(Function(item) String.Compare(item.ExportValue,
                                                                                          exportValue) = 0).DisplayValue
                    AddListItem(fieldName,
                                exportValue,
                                displayValue)
                Next
            End If
        End Sub

        Public Sub ClearListItems(fieldName As String)
            ' A missing name throws FieldNotFoundException. A field that is not a choice field
            ' gives Nothing, which the other overload ignores.
            ClearListItems(GetField(Of Aspose.Pdf.Forms.ChoiceField)(fieldName))
        End Sub

        Friend Sub ClearListItems([field] As Aspose.Pdf.Forms.ChoiceField)
            ' With a Nothing field or option list, the comparison yields Nothing, which If treats
            ' as False, so nothing happens.
            If [field]?.Options?.Count > 0 Then
                [field].Selected = -1
                ' Options are indexed from one here and deleted from the last one down, so each
                ' deletion leaves the indexes still to be visited unchanged.
                For index As Integer = [field].Options.Count To 1 Step -1
                    Me.FormEditor.DelListItem([field].PartialName,
                                              [field].Options.Item(index).Name)
                Next
            End If
        End Sub

        Friend Function ContainsField(fieldName As String) As Boolean
            ' Scans every field for an ordinal, case-sensitive match on the full name, so "Name"
            ' does not match "name".
            Return Document.Form.Fields.Where(Function([field] As Aspose.Pdf.Forms.Field) String.Compare([field].FullName,
                                                                                                       fieldName) = 0).Count <> 0
        End Function

        ''' <summary>
        ''' Applies the same ordinal full-name rule as ContainsField, as a shared test for a single
        ''' field.
        ''' </summary>
        Friend Shared Function Compare([field] As Aspose.Pdf.Forms.Field,
                                       fieldName As String) As Boolean
            Return String.Compare([field].FullName,
                                  fieldName) = 0
        End Function

        Friend Function GetField(fieldName As String) As Aspose.Pdf.Annotations.WidgetAnnotation
            If ContainsField(fieldName) Then
                ' Returns the form entry for the name as a widget annotation; the typed accessors
                ' decide whether it is a usable field.
                Return Me.Document.Form.Item(fieldName)
            Else
                Throw New FieldNotFoundException(fieldName)
            End If
        End Function

        ''' <summary>
        ''' Gives the default value of FieldType (Nothing for classes) when the field exists but has
        ''' another type. A missing name still throws FieldNotFoundException.
        ''' </summary>
        Friend Function GetField(Of FieldType)(fieldName As String) As FieldType
            Dim rval As FieldType
            Dim field = GetField(fieldName)
            If TypeOf field Is FieldType Then
                rval = CTypeDynamic(Of FieldType)(field)
            End If
            Return rval
        End Function

        Public Function GetFieldValue(fieldName As String) As String Implements IForm.GetFieldValue
            Dim annotation = GetField(fieldName)
            ' Only an Aspose form field carries a Value, so any other annotation type throws.
            If Not TypeOf annotation Is Aspose.Pdf.Forms.Field Then
                Throw New InvalidFieldTypeException(fieldName,
                                                    annotation?.GetType,
                                                    GetType(Field))
            Else
                Return CType(annotation, Aspose.Pdf.Forms.Field).Value
            End If
        End Function

        ''' <summary>
        ''' Uses the same lookup and type check as GetFieldValue, but for check boxes, and returns
        ''' the Checked state.
        ''' </summary>
        Public Function GetCheckBoxValue(fieldName As String) As Boolean Implements IForm.GetCheckBoxValue
            Dim field = GetField(fieldName)
            If Not TypeOf field Is Aspose.Pdf.Forms.CheckboxField Then
                Throw New InvalidFieldTypeException(fieldName,
                                                    field?.GetType,
                                                    GetType(Aspose.Pdf.Forms.CheckboxField))
            Else
                Return CType(field, Aspose.Pdf.Forms.CheckboxField).Checked
            End If
        End Function

        Public Sub SetFieldValue(fieldName As String,
                                 fieldValue As String) Implements IForm.SetFieldValue
            Dim annotation = GetField(fieldName)
            If Not TypeOf annotation Is Aspose.Pdf.Forms.Field Then
                Throw New InvalidFieldTypeException(fieldName,
                                                    annotation?.GetType,
                                                    GetType(Field))
            Else
                ' Writes through to the Aspose field object, so the value lands in the wrapped
                ' document.
                CType(annotation, Aspose.Pdf.Forms.Field).Value = fieldValue
            End If
        End Sub

        Public Sub SetCheckBoxValue(fieldName As String,
                                    checked As Boolean) Implements IForm.SetCheckBoxValue
            Dim field = GetField(fieldName)
            If Not TypeOf field Is Aspose.Pdf.Forms.CheckboxField Then
                Throw New InvalidFieldTypeException(fieldName,
                                                    field?.GetType,
                                                    GetType(Aspose.Pdf.Forms.CheckboxField))
            Else
                CType(field, Aspose.Pdf.Forms.CheckboxField).Checked = [checked]
            End If
        End Sub

        ''' <summary>
        ''' Resets a field by kind: choice fields lose their selection, check boxes are unchecked,
        ''' and all other fields get Value Nothing. It then walks up through Parent, clearing each
        ''' ancestor the same way, until it reaches a field without a parent.
        ''' </summary>
        Friend Sub Clear([field] As Aspose.Pdf.Forms.Field)
            If Not [field] Is Nothing Then
                If TypeOf field Is Aspose.Pdf.Forms.ChoiceField Then
                    CType(field, Aspose.Pdf.Forms.ChoiceField).Selected = -1
                ElseIf TypeOf field Is Aspose.Pdf.Forms.CheckboxField Then
                    CType(field, Aspose.Pdf.Forms.CheckboxField).Checked = False
                Else
                    field.Value = Nothing
                End If
                If Not field.Parent Is Nothing Then
                    Me.Clear(field.Parent)
                End If
            End If
        End Sub

        Public Sub Clear(fieldName As String) Implements IForm.Clear
            If Not String.IsNullOrWhiteSpace(fieldName) Then
                ' A blank name is ignored, and a missing one throws FieldNotFoundException. The
                ' cast throws InvalidCastException when the entry is not a form field.
                Me.Clear(CType(GetField(fieldName), Aspose.Pdf.Forms.Field))
            End If
        End Sub

        Public Sub Clear() Implements IForm.Clear
            ' Clears every entry of the form's field list. A parent shared by several entries is
            ' cleared again for each of them.
            For Each field In Document.Form.Fields
                Clear(field)
            Next
        End Sub

#End Region

    End Class

End Namespace

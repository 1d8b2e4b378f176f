''' <summary>
''' Splits a custom document property name of the form prefix, control name, suffix into its parts.
''' The constructor stores the document type and then calls Initialize. Initialize picks the Word or
''' PDF prefix and finds the suffix mapping the name matches. From these it sets PropertyType and
''' RelevantControlName. The prefix and the suffix table both depend on the document type, so that
''' type has to be stored before Initialize runs.
''' </summary>
Public Class FormProperty
    Inherits DocumentProperty

    Private _DocumentType As DocumentType
    Private _PropertyType As FormPropertyType
    Private _RelevantControlName As String

    Friend Sub New(ByVal name As String, ByVal value As Object, ByVal documentType As DalteVik.DocumentType)
        MyBase.New(name, value)

        Me._DocumentType = documentType

        Me.Initialize()
    End Sub

    Friend ReadOnly Property DocumentType As DocumentType
        Get
            Return _DocumentType
        End Get
    End Property

    Public ReadOnly Property PropertyType As FormPropertyType
        Get
            Return _PropertyType
        End Get
    End Property

    Public ReadOnly Property RelevantControlName As String
        Get
            Return _RelevantControlName
        End Get
    End Property

    Private Sub Initialize()
        ' A null or empty name sets the control name to empty and leaves PropertyType at its
        ' default. A non-empty name that matches no prefix or suffix leaves the control name at
        ' Nothing.
        If String.IsNullOrEmpty(Me.Name) Then
            _RelevantControlName = String.Empty
            Return
        End If

        Dim prefix As String = Me.GetPrefix()
        ' The prefix test ignores case. For document types other than Word and PDF the prefix is
        ' empty, so this test passes, but the suffix table is then empty and nothing is set.
        If Me.Name.StartsWith(prefix, System.StringComparison.OrdinalIgnoreCase) Then
            Dim suffixMapping As New System.Collections.Generic.KeyValuePair(Of FormPropertyType, String)()
            If Me.TryGetSuffixMapping(Me.Name, suffixMapping) Then
                Me._PropertyType = suffixMapping.Key
                Me._RelevantControlName = Me.GetRelevantControlName(prefix, suffixMapping)
            End If
        End If
    End Sub

    Private Function GetRelevantControlName(ByVal prefix As String, ByVal suffixMapping As System.Collections.Generic.KeyValuePair(Of FormPropertyType, String)) As String
        ' Cuts the prefix from the front and as many characters as the suffix has from the end.
        ' For example, a 3-character prefix and a 6-character suffix on a 15-character name give
        ' Substring(3, 6), the 6 characters in between.
        Return Me.Name.Substring(prefix.Length, Me.Name.Length - (prefix.Length + suffixMapping.Value.Length))
    End Function

    Private Function GetPrefix() As String
        Select Case Me.DocumentType
            Case DocumentType.Word
                Return Words.Constants.CUSTOM_PROPERTY_PREFIX
            Case DocumentType.PDF
                Return Pdf.Constants.CUSTOM_PROPERTY_PREFIX
            Case Else
                Return String.Empty
        End Select
    End Function

    Private Function TryGetSuffixMapping(ByVal fieldName As String, ByRef result As System.Collections.Generic.KeyValuePair(Of FormPropertyType, String)) As Boolean
        ' The comparer from the shared collections library, built to ignore case, decides whether
        ' the name matches a suffix. The loop returns the first mapping the dictionary enumerates
        ' that it accepts.
        Dim suffixStringComparer As New MELVANIA.Collections.EndsWithEqualityComparer(System.StringComparison.OrdinalIgnoreCase)

        Dim suffixMappings As System.Collections.Generic.IDictionary(Of FormPropertyType, String) =
            Me.GetSuffixMappings()
        For Each suffixMapping As System.Collections.Generic.KeyValuePair(Of FormPropertyType, String) In suffixMappings
            If suffixStringComparer.Equals(fieldName, suffixMapping.Value) Then
                result = suffixMapping

                Return True
            End If
        Next

        Return False
    End Function

    Private Function GetSuffixMappings() As System.Collections.Generic.IDictionary(Of FormPropertyType, String)
        ' Built anew on each call. Each of the four form property kinds maps to its Word or PDF
        ' suffix constant, and any other document type gets an empty table.
        Dim result As New System.Collections.Generic.Dictionary(Of FormPropertyType, String)
        Select Case Me.DocumentType
            Case DocumentType.Word
                result.Add(FormPropertyType.FormFieldWidth, Words.Constants.CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX)
                result.Add(FormPropertyType.FormFieldHeight, Words.Constants.CUSTOM_PROPERTY_FIELD_HEIGHT_SUFFIX)
                result.Add(FormPropertyType.FormFieldGroup, Words.Constants.CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX)
                result.Add(FormPropertyType.FormFieldRegPattern, Words.Constants.CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX)
            Case DocumentType.PDF
                result.Add(FormPropertyType.FormFieldWidth, Pdf.Constants.CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX)
                result.Add(FormPropertyType.FormFieldHeight, Pdf.Constants.CUSTOM_PROPERTY_FIELD_HEIGHT_SUFFIX)
                result.Add(FormPropertyType.FormFieldGroup, Pdf.Constants.CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX)
                result.Add(FormPropertyType.FormFieldRegPattern, Pdf.Constants.CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX)
        End Select

        Return result
    End Function
End Class

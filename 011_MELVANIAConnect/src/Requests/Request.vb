' Request turns its own attributed properties into a filter DataSet using reflection. ToDataSet
' creates an empty DataSet, and MergeTo makes sure a FILTER table exists before making three
' passes over the properties of the runtime type. In the first pass, each FilterInfo property
' becomes one filter entry. In the second, FilterInfoDictionary properties are grouped by filter
' name into one key/value entry per filter. In the third, ExtendedDataTableProperty properties
' become extended properties on a named table. A derived class adds entries just by putting these
' attributes on its properties. RequestBase holds the Context shared by every request.
Imports System
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Linq
Imports MELVANIA.Core
Imports MELVANIA.IO.Interfaces

Namespace Requests

    ''' <summary>
    ''' Dieses Objekt wird zum Abrufen von Objekten benötigt.
    ''' </summary>
    Public Class Request
        Inherits RequestBase

        ''' <summary>
        ''' Liefert die Standardeinstellungen (Null).
        ''' </summary>
        Public Shared Function GetDefaultFilter() As Request
            ' Each call returns a fresh instance with Limit 0 and the other properties Nothing, so
            ' callers can change it without affecting one another.
            Return New Request
        End Function

        ''' <inheritdoc/>
        Public Overrides Function ToDataSet() As DataSet
            Dim ds As DataSet = New DataSet
            ' The DataSet is new here, so MergeTo always has to create the FILTER table first.
            MergeTo(ds)
            Return ds
        End Function

        ''' <summary>
        ''' <see cref="Data.Definition.Def_Filter.FILT_MAXRECS"/>
        ''' </summary>
        <FilterInfo("NONE.MAXROWCOUNT", "Limit")>
        Public Overridable Property Limit As Integer = 0

        ''' <summary>
        ''' <see cref="Data.Definition.Def_Filter.FILT_SQLWHERE"/>
        ''' </summary>
        <FilterInfo("NONE.SQL", "FilterSql")>
        Public Property FilterSql As String

        ''' <summary>
        ''' Aktuell als Filter verwendet.
        ''' </summary>
        <Data.ExtendedDataTableProperty("FILTER", "ListKey")>
        Public Property ListDefinition As String

        Friend Overridable Sub MergeTo(request As DataSet)

            ' The table is created only when it is missing, so merging into a DataSet that already
            ' has FILTER reuses it. ListDefinition's extended property is written to FILTER and
            ' needs the table to exist.
            If Not request.Tables.Contains("FILTER") Then
                request.Tables.Add(PatConstants.TableFactory.CreateTable("FILTER"))
            End If

            ' GetType returns the runtime type, so properties declared by subclasses such as
            ' SearchRequest are merged too.
            Dim propertyInfos = Me.GetType.GetProperties

            MergeFilterInfoValue(request, propertyInfos)
            MergeFilterInfoDictionary(request, propertyInfos)
            MergeExtendedProperties(request, propertyInfos)

        End Sub

        Private Sub MergeFilterInfoValue(request As DataSet, propertyInfos() As System.Reflection.PropertyInfo)

            ' Each FilterInfo property yields one entry from its formatted value. AddFilterInfo
            ' skips the entry when that value is Nothing.
            For Each propInfo In propertyInfos.Where(Function(pi) pi.IsAttributeDefined(Of FilterInfoAttribute))
                AddFilterInfo(request, Data.DataSetExtension.GetFormattedValue(Me, propInfo), propInfo.GetAttribute(Of FilterInfoAttribute))
            Next

        End Sub

        Private Sub MergeFilterInfoDictionary(request As DataSet, propertyInfos() As PropertyInfo)

            ' propertyInfo and attributes are built from the same filtered sequence. Index i in
            ' the loop below therefore pairs each attribute with its own property.
            Dim propertyInfo = propertyInfos.Where(Function(pi) pi.IsAttributeDefined(Of FilterInfoDictionaryAttribute)).ToArray()
            Dim attributes = propertyInfo.Select(Function(pi) pi.GetAttribute(Of FilterInfoDictionaryAttribute)).ToArray

            ' For SearchRequest, all four dictionary attributes name
            ' NONE.SEARCHAUTOSUGGESTATTACHMENT. Distinct therefore yields one filter, which
            ' collects four key/value pairs into one dictionary, and only the attribute marked
            ' primary supplies the filter's description.
            For Each filterName In attributes.Select(Function(att) att.FilterName).Distinct.ToArray
                Dim values As New Dictionary(Of String, String)
                For i = 0 To attributes.Count - 1
                    If attributes(i).FilterName <> filterName Then Continue For
                    ' Dictionary.Add throws ArgumentException if two attributes of one filter share
                    ' the same KeyName.
                    values.Add(attributes(i).KeyName, CStr(Data.DataSetExtension.GetFormattedValue(Me, propertyInfo(i))))
                Next
                ' First throws InvalidOperationException when no attribute of the filter is marked as primary.
                AddFilterInfo(request, values, attributes.First(Function(x) x.FilterName = filterName AndAlso x.IsPrimary))
            Next

        End Sub


        Private Sub MergeExtendedProperties(request As DataSet, propertyInfos() As System.Reflection.PropertyInfo)

            ' Unlike the filter passes, this pass reads the raw value. Blank or whitespace-only
            ' values are skipped, so an unset ListDefinition adds nothing.
            For Each propInfo In propertyInfos.Where(Function(pi) pi.IsAttributeDefined(Of Data.ExtendedDataTablePropertyAttribute))
                Dim value = propInfo.GetValue(Me)
                If Not String.IsNullOrWhiteSpace(CStr(value)) Then
                    AddExtendedProperty(request, value, propInfo.GetAttribute(Of Data.ExtendedDataTablePropertyAttribute))
                End If
            Next

        End Sub

        ''' <summary>
        ''' Erzeugt eine Kopie dieses Filters.
        ''' </summary>
        Public Overridable Function Copy() As Request
            ' Only the four Request properties are copied. SearchRequest.Copy wraps this result
            ' and sets its own properties again afterwards.
            Return New Request With {.Context = Me.Context, .Limit = Me.Limit, .FilterSql = Me.FilterSql, .ListDefinition = Me.ListDefinition}
        End Function

        ''' <summary>
        ''' A missing attribute is an error, but a Nothing value is silently skipped, so an unset
        ''' property leaves no filter row. A non-Nothing value must convert to String.
        ''' </summary>
        Private Shared Sub AddFilterInfo(request As DataSet, value As Object, filterInfo As FilterInfoAttribute)
            If filterInfo Is Nothing Then Throw New ArgumentNullException("filterInfo")
            If value IsNot Nothing Then Lib02.DataFacadeRequest.AddFilterInfo(request, filterInfo.FilterName, filterInfo.FilterDescription, CType(value, String), True)
        End Sub

        ''' <summary>
        ''' The dictionary built in MergeFilterInfoDictionary is never Nothing, so from there only
        ''' the attribute check applies.
        ''' </summary>
        Private Shared Sub AddFilterInfo(request As DataSet, value As Dictionary(Of String, String), filterInfo As FilterInfoDictionaryAttribute)
            If filterInfo Is Nothing Then Throw New ArgumentNullException("filterInfo")
            If value IsNot Nothing Then Lib02.DataFacadeRequest.AddFilterInfo(request, filterInfo.FilterName, filterInfo.FilterDescription, value)
        End Sub

        Friend Shared Sub AddExtendedProperty(request As DataSet, tableName As String, key As String, value As Object)
            ' The named table must already be in the DataSet. Each key may be added only once per
            ' table, because ExtendedProperties is a Hashtable-based collection whose Add rejects
            ' duplicate keys.
            If value IsNot Nothing Then request.Tables(tableName).ExtendedProperties.Add(key, value)
        End Sub

        Private Shared Sub AddExtendedProperty(request As DataSet, value As Object, extendedProperty As Data.ExtendedDataTablePropertyAttribute)
            If extendedProperty Is Nothing Then Throw New ArgumentNullException("extendedProperty")
            AddExtendedProperty(request, extendedProperty.TableName, extendedProperty.Key, value)
        End Sub

    End Class

    ''' <summary>
    ''' RequestBase's constructors are protected, so only derived classes create it. Each derived
    ''' class decides how ToDataSet produces its data.
    ''' </summary>
    Public MustInherit Class RequestBase
        Implements IRequest

        Public Property Context As String Implements IRequest.Context

        Protected Sub New()
        End Sub

        Protected Sub New(context As String)
            Me.Context = context
        End Sub

        ''' <summary>
        ''' Request builds a new DataSet on every call, while StaticRequest returns the one it
        ''' stored.
        ''' </summary>
        Public MustOverride Function ToDataSet() As DataSet Implements IRequest.ToDataSet

    End Class

End Namespace

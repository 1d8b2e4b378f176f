' Gives each row of BV_BTRCODEIDBERView typed String properties, one for each column that the
' outer view exposes in this region, with System.ComponentModel display names attached. Every
' getter and setter takes the same path. The row's _container is cast to BV_BTRCODEIDBERView, and
' the matching ...Column member of that view is fetched and converted to ModelColumn(Of String).
' The inherited [Get] or [Set] then does the actual read or write. The properties come in groups
' of five per base name (_VALUE, _VALUEFIC, _VALUEQMODE, _VALUEINFOCONDPARAM, _VALUEDB), and
' UIDBEAIDBER adds a sixth, _VALUE1. A row therefore works only while its container is this view
' type.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports System.ComponentModel

Imports PO7DataClassLibrary.BaseTypes.Attributes.Basic
Imports PO7DataClassLibrary.BaseTypes.DataContracts

Namespace BaseTypes.P6.TAXA
Partial Public Class BV_BTRCODEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BV_BTRCODEIDBERRowView
        Inherits ModelRowView

#Region "Standard properties"

        ''' <summary>
        ''' Consumers that read names through System.ComponentModel, such as a PropertyGrid or bound
        ''' grid column headers, show FREMDWBTRIDBER_DESC for this property. Binding paths and
        ''' reflection still use FREMDWBTRIDBER_VALUE, so a search by display name must use the
        ''' _DESC form.
        ''' </summary>
        <DisplayName("FREMDWBTRIDBER_DESC")>
        Public Property FREMDWBTRIDBER_VALUE() As String
            Get
                ' DirectCast does no conversion. It succeeds only when _container already is a
                ' BV_BTRCODEIDBERView or a subclass, and otherwise throws InvalidCastException.
                ' Get is bracketed because it is a Visual Basic keyword; the call goes to the
                ' [Get] inherited from ModelRowView.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The value reaches [Set] exactly as received, because this setter does no trim,
                ' length or Nothing check. An empty string or Nothing arrives at [Set] unchanged.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Here the display name equals the property name, unlike the _VALUE member of the group,
        ''' whose label ends in _DESC.
        ''' </summary>
        <DisplayName("FREMDWBTRIDBER_VALUEFIC")>
        Public Property FREMDWBTRIDBER_VALUEFIC() As String
            Get
                ' When _container is Nothing, DirectCast yields Nothing and reading
                ' FREMDWBTRIDBER_VALUEFICColumn throws NullReferenceException. A row must
                ' therefore belong to a view before any of these properties is touched.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' This setter calls nothing but [Set], so any change notification for this
                ' property can only come from [Set] itself.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWBTRIDBER_VALUEQMODE")>
        Public Property FREMDWBTRIDBER_VALUEQMODE() As String
            Get
                ' The CType to ModelColumn(Of String) is a reference conversion. If the column
                ' object has some other type at run time, it throws InvalidCastException instead
                ' of returning Nothing as TryCast would.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWBTRIDBER_VALUEINFOCONDPARAM")>
        Public Property FREMDWBTRIDBER_VALUEINFOCONDPARAM() As String
            Get
                ' The String type argument of [Get] must agree with the column's ModelColumn(Of
                ' String). Changing the column type means changing the property type, the cast and
                ' both type arguments together.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' In each group the _VALUEDB member takes the bare group name as its display name. So
        ''' FREMDWBTRIDBER labels this property, and FREMDWBTRIDBER_DESC labels
        ''' FREMDWBTRIDBER_VALUE.
        ''' </summary>
        <DisplayName("FREMDWBTRIDBER")>
        Public Property FREMDWBTRIDBER_VALUEDB() As String
            Get
                ' Nothing is cached between calls: every read repeats the cast and the column
                ' lookup. The result therefore follows whatever column the current container
                ' exposes.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWBTRIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' FREMDWSLIDBER opens the second five-member group with the same layout, so
        ''' FREMDWSLIDBER_VALUE is shown as FREMDWSLIDBER_DESC.
        ''' </summary>
        <DisplayName("FREMDWSLIDBER_DESC")>
        Public Property FREMDWSLIDBER_VALUE() As String
            Get
                ' The view member read here is the property name with Column appended. The access
                ' on the cast result is early bound, so renaming one side without the other breaks
                ' the build at this line rather than at run time.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The setter repeats the getter's cast chain, so a missing or wrongly typed
                ' container makes a write fail with the same exception as a read.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWSLIDBER_VALUEFIC")>
        Public Property FREMDWSLIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes go through the view's column object rather than a field of this class,
                ' which declares no storage of its own for any of these properties.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWSLIDBER_VALUEQMODE")>
        Public Property FREMDWSLIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The INFOCONDPARAM display name repeats the property name verbatim, as do the FIC and
        ''' QMODE members of every group.
        ''' </summary>
        <DisplayName("FREMDWSLIDBER_VALUEINFOCONDPARAM")>
        Public Property FREMDWSLIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' FREMDWSLIDBER is the display name of the DB member, so UI keyed on that label lands on
        ''' this property, not on FREMDWSLIDBER_VALUE.
        ''' </summary>
        <DisplayName("FREMDWSLIDBER")>
        Public Property FREMDWSLIDBER_VALUEDB() As String
            Get
                ' The getter returns whatever [Get] yields for this column. Since the property is
                ' typed String, no parsing or formatting happens here.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).FREMDWSLIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' In the third group, IDCODEIDBER_DESC labels IDCODEIDBER_VALUE, the same _DESC-to-_VALUE
        ''' pairing as in the groups above.
        ''' </summary>
        <DisplayName("IDCODEIDBER_DESC")>
        Public Property IDCODEIDBER_VALUE() As String
            Get
                ' The outer view is reached only through _container, because this nested class
                ' keeps no separate reference to a BV_BTRCODEIDBERView.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODEIDBER_VALUEFIC")>
        Public Property IDCODEIDBER_VALUEFIC() As String
            Get
                ' The CType target is ModelColumn(Of String) in every property of this region, so
                ' every value passes through [Get] and [Set] as a String.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODEIDBER_VALUEQMODE")>
        Public Property IDCODEIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' A Nothing value is passed on unchanged; whether it is stored or rejected is up
                ' to [Set], not to this setter.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODEIDBER_VALUEINFOCONDPARAM")>
        Public Property IDCODEIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The bare name IDCODEIDBER is the display name of this DB member.
        ''' </summary>
        <DisplayName("IDCODEIDBER")>
        Public Property IDCODEIDBER_VALUEDB() As String
            Get
                ' This getter reads its own column, IDCODEIDBER_VALUEDBColumn, so nothing in this
                ' code ties its value to IDCODEIDBER_VALUE.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).IDCODEIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' RGWBTRIDBER begins the fourth group, and its _VALUE member is shown as RGWBTRIDBER_DESC.
        ''' </summary>
        <DisplayName("RGWBTRIDBER_DESC")>
        Public Property RGWBTRIDBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The value parameter is typed String, so a caller assigning another type relies
                ' on Visual Basic conversion at the call site before this setter runs.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RGWBTRIDBER_VALUEFIC")>
        Public Property RGWBTRIDBER_VALUEFIC() As String
            Get
                ' Escaping Get as [Get] lets the inherited method use a keyword as its name.
                ' Without the brackets, this line would not compile.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RGWBTRIDBER_VALUEQMODE")>
        Public Property RGWBTRIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label here is the full property name RGWBTRIDBER_VALUEINFOCONDPARAM, so headers
        ''' built from display names show it verbatim.
        ''' </summary>
        <DisplayName("RGWBTRIDBER_VALUEINFOCONDPARAM")>
        Public Property RGWBTRIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' RGWBTRIDBER, the bare group name, labels this DB member.
        ''' </summary>
        <DisplayName("RGWBTRIDBER")>
        Public Property RGWBTRIDBER_VALUEDB() As String
            Get
                ' On a row whose container is a different ModelView subclass, this read throws
                ' InvalidCastException from DirectCast before any column is touched.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).RGWBTRIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' UIDBEAIDBER is the fifth group and the only one with six members. Its _VALUE member is
        ''' shown as UIDBEAIDBER_DESC.
        ''' </summary>
        <DisplayName("UIDBEAIDBER_DESC")>
        Public Property UIDBEAIDBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' This setter follows the same single-step write as the others in its group, with
                ' no cross-update of the FIC, QMODE, INFOCONDPARAM or DB columns.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("UIDBEAIDBER_VALUEFIC")>
        Public Property UIDBEAIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("UIDBEAIDBER_VALUEQMODE")>
        Public Property UIDBEAIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("UIDBEAIDBER_VALUEINFOCONDPARAM")>
        Public Property UIDBEAIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As in every group, the bare name UIDBEAIDBER labels the DB member.
        ''' </summary>
        <DisplayName("UIDBEAIDBER")>
        Public Property UIDBEAIDBER_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the extra sixth member of the group. Its display name is its own property name,
        ''' UIDBEAIDBER_VALUE1, and it has no FIC, QMODE or INFOCONDPARAM companions.
        ''' </summary>
        <DisplayName("UIDBEAIDBER_VALUE1")>
        Public Property UIDBEAIDBER_VALUE1() As String
            Get
                ' The getter reads UIDBEAIDBER_VALUE1Column, a column distinct from
                ' UIDBEAIDBER_VALUEColumn, so the two properties share no value through this code.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes go to UIDBEAIDBER_VALUE1Column only; setting UIDBEAIDBER_VALUE leaves
                ' this property's column alone.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).UIDBEAIDBER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' WFAKTORNACHEUROIDBER starts the sixth group, and its _VALUE member is labelled
        ''' WFAKTORNACHEUROIDBER_DESC.
        ''' </summary>
        <DisplayName("WFAKTORNACHEUROIDBER_DESC")>
        Public Property WFAKTORNACHEUROIDBER_VALUE() As String
            Get
                ' The getter does no numeric parsing, so anything kept in this column reaches
                ' callers as text.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WFAKTORNACHEUROIDBER_VALUEFIC")>
        Public Property WFAKTORNACHEUROIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WFAKTORNACHEUROIDBER_VALUEQMODE")>
        Public Property WFAKTORNACHEUROIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The setter stores text as given, so callers must format any number themselves
                ' before assigning it.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAM")>
        Public Property WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The bare group name WFAKTORNACHEUROIDBER labels this DB member.
        ''' </summary>
        <DisplayName("WFAKTORNACHEUROIDBER")>
        Public Property WFAKTORNACHEUROIDBER_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORNACHEUROIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' WFAKTORVONEUROIDBER forms the seventh group with the same five members, and
        ''' WFAKTORVONEUROIDBER_DESC labels its _VALUE property.
        ''' </summary>
        <DisplayName("WFAKTORVONEUROIDBER_DESC")>
        Public Property WFAKTORVONEUROIDBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Like every setter here, this one evaluates the container cast again on each
                ' assignment rather than reusing the getter's result.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WFAKTORVONEUROIDBER_VALUEFIC")>
        Public Property WFAKTORVONEUROIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WFAKTORVONEUROIDBER_VALUEQMODE")>
        Public Property WFAKTORVONEUROIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WFAKTORVONEUROIDBER_VALUEINFOCONDPARAM")>
        Public Property WFAKTORVONEUROIDBER_VALUEINFOCONDPARAM() As String
            Get
                ' For example, a container of the wrong type fails here with InvalidCastException,
                ' while a detached row with Nothing as container fails with
                ' NullReferenceException.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' WFAKTORVONEUROIDBER, without suffix, is the display name of this DB member.
        ''' </summary>
        <DisplayName("WFAKTORVONEUROIDBER")>
        Public Property WFAKTORVONEUROIDBER_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WFAKTORVONEUROIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' WKURSNACHEUROIDBER is the eighth group, and its _VALUE member appears as
        ''' WKURSNACHEUROIDBER_DESC.
        ''' </summary>
        <DisplayName("WKURSNACHEUROIDBER_DESC")>
        Public Property WKURSNACHEUROIDBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WKURSNACHEUROIDBER_VALUEFIC")>
        Public Property WKURSNACHEUROIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' To add a member to a group, the view needs a matching ...Column of
                ' ModelColumn(Of String), and the new property repeats this same cast chain in
                ' both accessors.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WKURSNACHEUROIDBER_VALUEQMODE")>
        Public Property WKURSNACHEUROIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WKURSNACHEUROIDBER_VALUEINFOCONDPARAM")>
        Public Property WKURSNACHEUROIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' WKURSNACHEUROIDBER labels the DB member of the eighth group.
        ''' </summary>
        <DisplayName("WKURSNACHEUROIDBER")>
        Public Property WKURSNACHEUROIDBER_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSNACHEUROIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' WKURSVONEUROIDBER is the ninth and last group, again with five members, and its _VALUE
        ''' member is labelled WKURSVONEUROIDBER_DESC.
        ''' </summary>
        <DisplayName("WKURSVONEUROIDBER_DESC")>
        Public Property WKURSVONEUROIDBER_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WKURSVONEUROIDBER_VALUEFIC")>
        Public Property WKURSVONEUROIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WKURSVONEUROIDBER_VALUEQMODE")>
        Public Property WKURSVONEUROIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WKURSVONEUROIDBER_VALUEINFOCONDPARAM")>
        Public Property WKURSVONEUROIDBER_VALUEINFOCONDPARAM() As String
            Get
                ' Display names do not change the member name used in binding paths, so a binding
                ' to WKURSVONEUROIDBER_VALUEINFOCONDPARAM keeps working if only the label changes.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The bare name WKURSVONEUROIDBER labels this last DB member.
        ''' </summary>
        <DisplayName("WKURSVONEUROIDBER")>
        Public Property WKURSVONEUROIDBER_VALUEDB() As String
            Get
                ' This is the last of the 46 String properties, all built on the same cast chain.
                ' A change to the container type or to the column naming must be applied to every
                ' one of them.
                Return [Get](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' As with every setter above, the assignment has no effect beyond the single [Set]
                ' call on WKURSVONEUROIDBER_VALUEDBColumn.
                [Set](Of String)(CType(DirectCast(_container, BV_BTRCODEIDBERView).WKURSVONEUROIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

#End Region

    End Class

End Class
End Namespace

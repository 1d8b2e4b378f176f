' Exposes one row of a DOVEView as sixty String properties, so callers and components that read
' property descriptors can reach each cell by name. The nested DOVERowView keeps no values of its
' own. Each getter and setter casts _container to DOVEView, takes the matching column object from
' it, and passes that column to the base Get(Of String) or Set(Of String). The properties form
' eleven prefixed groups (KATEG, MAPABZ, MAPABZOE, MAPCLOSE, MAPCLOSEOE, MAPEMPF, MAPEMPFOE,
' MAPFREI, MAPFREIOE, MAPGES, MAPOWNER), each with _VALUE, _VALUEDB, _VALUEFIC and
' _VALUEINFOCONDPARAM members, and some also with _VALUE1 or _VALUEQMODE. Option Strict Off allows
' implicit narrowing and late binding anywhere in the file, although every accessor here uses an
' explicit CType.
Option Strict Off

Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes
Namespace P6
Namespace DOVE

Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "DOVEView.vb"


    Partial Public Class DOVERowView
        Inherits ModelRowView

        ''' <summary>
        ''' KATEG_VALUE is published under the display name KATEG_DESC rather than its own name. In
        ''' every group the plain _VALUE member carries the _DESC label and the _VALUEDB member
        ''' carries the bare prefix. Grids, PropertyGrid and binding code that read
        ''' DisplayNameAttribute therefore show a label that differs from the code name. Code that
        ''' matches columns by one of the two names will not find them by the other.
        ''' </summary>
        <DisplayName("KATEG_DESC")> _
        Public Property KATEG_VALUE As String
            Get
                ' CType throws InvalidCastException when _container is not a DOVEView. If
                ' _container is Nothing, the cast yields Nothing and the following member access
                ' throws NullReferenceException. Nothing here falls back in either case, so the
                ' row view must sit in a DOVEView before any property is touched.
                Return MyBase.Get(Of String)(CType(_container, DOVEView).KATEG_VALUEColumn)
            End Get
            Set(value As String)
                ' The setter does no trimming, validation or conversion. The value, Nothing
                ' included, goes directly to Set(Of String) with the column, and the base method
                ' decides what happens to it next.
                MyBase.Set(Of String)(CType(_container, DOVEView).KATEG_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' KATEG_VALUEDB gets the bare label KATEG. It is backed by KATEG_VALUEDBColumn, a
        ''' different column object from KATEG_VALUEColumn, so as far as this code goes, writing one
        ''' of the pair leaves the other untouched.
        ''' </summary>
        <DisplayName("KATEG")> _
        Public Property KATEG_VALUEDB As String
            Get
                ' The cast is repeated on every access instead of being stored. The column object
                ' is therefore always taken from whatever _container refers to at the moment of
                ' the call.
                Return MyBase.Get(Of String)(CType(_container, DOVEView).KATEG_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).KATEG_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' KATEG_VALUEFIC keeps its own name as its display name. The same holds for the _VALUE1,
        ''' _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE members of every group; only the _VALUE
        ''' and _VALUEDB members are relabelled.
        ''' </summary>
        <DisplayName("KATEG_VALUEFIC")> _
        Public Property KATEG_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).KATEG_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).KATEG_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("KATEG_VALUEINFOCONDPARAM")> _
        Public Property KATEG_VALUEINFOCONDPARAM As String
            Get
                ' Every accessor in the class uses String as the type argument. A caller that
                ' needs a number or another type must convert the returned text itself.
                Return MyBase.Get(Of String)(CType(_container, DOVEView).KATEG_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).KATEG_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' KATEG_VALUEQMODE closes the KATEG group at five members. KATEG has no _VALUE1 member;
        ''' only MAPABZ, MAPCLOSE, MAPEMPF, MAPFREI, MAPGES and MAPOWNER have one. Code that builds
        ''' property names from prefix and suffix cannot assume that every group has the same set.
        ''' </summary>
        <DisplayName("KATEG_VALUEQMODE")> _
        Public Property KATEG_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).KATEG_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).KATEG_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPABZ is the first six-member group. Its order is _VALUE (shown as MAPABZ_DESC),
        ''' _VALUE1, _VALUEDB (shown as MAPABZ), _VALUEFIC, _VALUEINFOCONDPARAM, _VALUEQMODE. Every
        ''' group keeps this order for the members it has.
        ''' </summary>
        <DisplayName("MAPABZ_DESC")> _
        Public Property MAPABZ_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZ_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZ_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPABZ_VALUE1 reads and writes MAPABZ_VALUE1Column, a separate column from
        ''' MAPABZ_VALUEColumn. The trailing 1 does not make it an alias of MAPABZ_VALUE anywhere in
        ''' this code.
        ''' </summary>
        <DisplayName("MAPABZ_VALUE1")> _
        Public Property MAPABZ_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZ_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZ_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The label MAPABZ belongs to the DB member. Where headers come from display names, a
        ''' column headed MAPABZ is bound to MAPABZ_VALUEDB, not to MAPABZ_VALUE.
        ''' </summary>
        <DisplayName("MAPABZ")> _
        Public Property MAPABZ_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZ_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZ_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPABZ_VALUEFIC")> _
        Public Property MAPABZ_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZ_VALUEFICColumn)
            End Get
            Set(value As String)
                ' An assignment returns nothing and reports no result from the base Set(Of
                ' String). A caller that must confirm the stored value has to read the property
                ' again.
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZ_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPABZ_VALUEINFOCONDPARAM")> _
        Public Property MAPABZ_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZ_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZ_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This getter adds nothing to the base result. An empty string or Nothing from Get(Of
        ''' String) reaches the caller unchanged, so callers must handle both.
        ''' </summary>
        <DisplayName("MAPABZ_VALUEQMODE")> _
        Public Property MAPABZ_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZ_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZ_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPABZOE repeats the MAPABZ layout without _VALUE1, which gives five members. The same
        ''' applies to MAPCLOSEOE, MAPEMPFOE and MAPFREIOE: each lacks the _VALUE1 member that its
        ''' counterpart without OE has.
        ''' </summary>
        <DisplayName("MAPABZOE_DESC")> _
        Public Property MAPABZOE_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPABZOE_VALUEDB uses MAPABZOE_VALUEDBColumn, not MAPABZ_VALUEDBColumn. An OE group and
        ''' its counterpart share no column in this class, so editing one through these properties
        ''' does not change the other.
        ''' </summary>
        <DisplayName("MAPABZOE")> _
        Public Property MAPABZOE_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPABZOE_VALUEFIC")> _
        Public Property MAPABZOE_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPABZOE_VALUEINFOCONDPARAM")> _
        Public Property MAPABZOE_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPABZOE_VALUEQMODE")> _
        Public Property MAPABZOE_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPABZOE_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Example: assigning "X" to MAPCLOSE_VALUE casts _container, fetches MAPCLOSE_VALUEColumn
        ''' and calls Set(Of String) with that column and "X". A later read of MAPCLOSE_VALUE goes
        ''' through the same column, while MAPCLOSE_VALUEDB goes through MAPCLOSE_VALUEDBColumn.
        ''' </summary>
        <DisplayName("MAPCLOSE_DESC")> _
        Public Property MAPCLOSE_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSE_VALUE1")> _
        Public Property MAPCLOSE_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Editing a DisplayName string changes only what descriptor-based consumers see; code that
        ''' names MAPCLOSE_VALUEDB directly is unaffected. Renaming the property has the opposite
        ''' effect: the label stays MAPCLOSE while direct references must change.
        ''' </summary>
        <DisplayName("MAPCLOSE")> _
        Public Property MAPCLOSE_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSE_VALUEFIC")> _
        Public Property MAPCLOSE_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSE_VALUEINFOCONDPARAM")> _
        Public Property MAPCLOSE_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                ' No comparison with the current value is made. Assigning the same string twice
                ' therefore calls Set(Of String) twice, and any reaction in the base runs both
                ' times.
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSE_VALUEQMODE")> _
        Public Property MAPCLOSE_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSE_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSEOE_DESC")> _
        Public Property MAPCLOSEOE_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The bare label of an OE group keeps the OE, so MAPCLOSEOE never collides with MAPCLOSE.
        ''' Checked across all sixty attributes, no display name is used twice in this class.
        ''' </summary>
        <DisplayName("MAPCLOSEOE")> _
        Public Property MAPCLOSEOE_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSEOE_VALUEFIC")> _
        Public Property MAPCLOSEOE_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSEOE_VALUEINFOCONDPARAM")> _
        Public Property MAPCLOSEOE_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPCLOSEOE_VALUEQMODE")> _
        Public Property MAPCLOSEOE_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPCLOSEOE_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPEMPF follows the six-member layout. No property in the class is ReadOnly, so any
        ''' holder of the row view can assign every cell, the _VALUEDB members included.
        ''' </summary>
        <DisplayName("MAPEMPF_DESC")> _
        Public Property MAPEMPF_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPF_VALUE1")> _
        Public Property MAPEMPF_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPF_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPF_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("MAPEMPF")> _
        Public Property MAPEMPF_VALUEDB As String
            Get
                ' A DB member is read by the same path as every other getter. The suffix changes
                ' only which column object is passed to Get(Of String), not how the value is
                ' fetched.
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPF_VALUEFIC")> _
        Public Property MAPEMPF_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPF_VALUEINFOCONDPARAM")> _
        Public Property MAPEMPF_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPF_VALUEQMODE")> _
        Public Property MAPEMPF_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPF_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPEMPFOE is a five-member OE group: _VALUE labelled MAPEMPFOE_DESC, _VALUEDB labelled
        ''' MAPEMPFOE, then _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE under their own names.
        ''' </summary>
        <DisplayName("MAPEMPFOE_DESC")> _
        Public Property MAPEMPFOE_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPFOE")> _
        Public Property MAPEMPFOE_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPFOE_VALUEFIC")> _
        Public Property MAPEMPFOE_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPFOE_VALUEINFOCONDPARAM")> _
        Public Property MAPEMPFOE_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPEMPFOE_VALUEQMODE")> _
        Public Property MAPEMPFOE_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPEMPFOE_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPFREI is again a six-member group. Its _VALUE1 member at MAPFREI_VALUE1 sits between
        ''' _VALUE and _VALUEDB, as in the other groups that have one.
        ''' </summary>
        <DisplayName("MAPFREI_DESC")> _
        Public Property MAPFREI_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREI_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREI_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREI_VALUE1")> _
        Public Property MAPFREI_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREI_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREI_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("MAPFREI")> _
        Public Property MAPFREI_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREI_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREI_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREI_VALUEFIC")> _
        Public Property MAPFREI_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREI_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREI_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEINFOCONDPARAM member is handled like every other cell here: the text is
        ''' neither parsed nor checked on read or write, so any structure in it matters only to
        ''' whoever reads it.
        ''' </summary>
        <DisplayName("MAPFREI_VALUEINFOCONDPARAM")> _
        Public Property MAPFREI_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREI_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREI_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREI_VALUEQMODE")> _
        Public Property MAPFREI_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREI_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREI_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPFREIOE is the last OE group and has the same five members as MAPABZOE, MAPCLOSEOE and
        ''' MAPEMPFOE, each backed by a column named after the property plus Column.
        ''' </summary>
        <DisplayName("MAPFREIOE_DESC")> _
        Public Property MAPFREIOE_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREIOE")> _
        Public Property MAPFREIOE_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREIOE_VALUEFIC")> _
        Public Property MAPFREIOE_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREIOE_VALUEINFOCONDPARAM")> _
        Public Property MAPFREIOE_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPFREIOE_VALUEQMODE")> _
        Public Property MAPFREIOE_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPFREIOE_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPGES is the last group that has a _VALUEQMODE member. Ten of the eleven groups have
        ''' one; MAPOWNER does not.
        ''' </summary>
        <DisplayName("MAPGES_DESC")> _
        Public Property MAPGES_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPGES_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPGES_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPGES_VALUE1")> _
        Public Property MAPGES_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPGES_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPGES_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("MAPGES")> _
        Public Property MAPGES_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPGES_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPGES_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPGES_VALUEFIC")> _
        Public Property MAPGES_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPGES_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPGES_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("MAPGES_VALUEINFOCONDPARAM")> _
        Public Property MAPGES_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPGES_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPGES_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("MAPGES_VALUEQMODE")> _
        Public Property MAPGES_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPGES_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPGES_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MAPOWNER has _VALUE1 but no _VALUEQMODE, so the class ends at
        ''' MAPOWNER_VALUEINFOCONDPARAM. A name such as MAPOWNER_VALUEQMODE built by concatenation
        ''' finds no property.
        ''' </summary>
        <DisplayName("MAPOWNER_DESC")> _
        Public Property MAPOWNER_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("MAPOWNER_VALUE1")> _
        Public Property MAPOWNER_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPOWNER_VALUE1Column)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPOWNER_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("MAPOWNER")> _
        Public Property MAPOWNER_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("MAPOWNER_VALUEFIC")> _
        Public Property MAPOWNER_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each accessor refers to its column through the strongly typed result of CType. Adding a
        ''' cell therefore needs a property of this same shape plus a member with the matching
        ''' Column name on DOVEView; otherwise the member access fails to compile.
        ''' </summary>
        <DisplayName("MAPOWNER_VALUEINFOCONDPARAM")> _
        Public Property MAPOWNER_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(Of String)(CType(_container, DOVEView).MAPOWNER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
    End Class

#End Region

End Class

End Namespace
End Namespace
End Namespace

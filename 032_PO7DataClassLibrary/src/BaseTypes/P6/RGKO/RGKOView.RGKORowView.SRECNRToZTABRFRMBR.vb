' Gives each row of the RGKO model view typed, readable and writable properties for the SRECNR to
' ZTABRFRMBR column families and two SPRSL columns. Every accessor takes the same path: it casts
' the row's _container to RGKOView, takes the matching column object from that view, casts it to
' ModelColumn(Of T), and passes it, with the value when writing, to the inherited Get or Set. The
' row view declares no fields of its own here, so its container must already be an RGKOView before
' any property is read or written. Most families come as VALUE, VALUEDB, VALUEFIC,
' VALUEINFOCONDPARAM and VALUEQMODE members, and VORAUSZHLMWSTSL and ZIELLANDSL add numbered
' values.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6.RGKO
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO

    '''-------------------------------------------------------------------------------------------------
    ''' <summary>Model view class for the [RGKO] table. </summary>
    '''-------------------------------------------------------------------------------------------------
    Partial Public Class RGKOView
        Inherits ObroFen.Data.Specialized.ModelView

        '''-------------------------------------------------------------------------------------------------
        ''' <summary>Model row view class for the [RGKO] table. </summary>
        '''-------------------------------------------------------------------------------------------------
        Partial Public Class RGKORowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayNameAttribute from System.ComponentModel sets the label that metadata-driven
            ''' consumers such as property grids show for a member. For the INFOCONDPARAM, QMODE,
            ''' FIC and numbered-value properties in this class the label is the property name
            ''' itself, so only the VALUE and VALUEDB members carry a label that differs from their
            ''' name.
            ''' </summary>
            <DisplayName("SPRSL_VALUEINFOCONDPARAM")>
            Public Property SPRSL_VALUEINFOCONDPARAM() As String
                Get
                    ' Me.Get must stay qualified, because Get is a Visual Basic keyword and can be
                    ' used as a method name only after the member-access dot. The container cast
                    ' throws InvalidCastException if the row belongs to a view that is not an
                    ' RGKOView. A Nothing _container passes the cast but fails with
                    ' NullReferenceException on the column access.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SPRSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Me.Set is qualified for the same keyword reason as Me.Get. The setter names
                    ' the same column and type argument as the getter. If the two drifted apart, a
                    ' value written here would be read back from a different column. The incoming
                    ' value is forwarded as is, with no check or conversion in this accessor.
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SPRSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("SPRSL_VALUEQMODE")>
            Public Property SPRSL_VALUEQMODE() As String
                Get
                    ' The column object is fetched from the container on every access and nothing
                    ' is cached in the row, so each read goes through whatever
                    ' SPRSL_VALUEQMODEColumn returns at that moment.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SPRSL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SPRSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Here the label differs from the property name: SRECNR_VALUE is shown as SRECNR_DESC,
            ''' while SRECNR_VALUEDB below is shown as SRECNR. Code that looks a member up by
            ''' property name must use SRECNR_VALUE, and code that matches on the displayed label
            ''' must use SRECNR_DESC. Renaming one does not change the other.
            ''' </summary>
            <DisplayName("SRECNR_DESC")>
            Public Property SRECNR_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The bare family name is the label of the VALUEDB member in every family from SRECNR
            ''' to ZTABRFRMBR, and the matching VALUE member is always labelled with the family name
            ''' plus _DESC. A new family should keep both rules so that labels stay predictable.
            ''' </summary>
            <DisplayName("SRECNR")>
            Public Property SRECNR_VALUEDB() As String
                Get
                    ' This getter reads a different column property of the view than SRECNR_VALUE
                    ' does. Nothing in this class copies a value between the two, so a change made
                    ' through one property is not mirrored into the other here.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("SRECNR_VALUEFIC")>
            Public Property SRECNR_VALUEFIC() As String
                Get
                    ' Trace of a read of row.SRECNR_VALUEFIC: the container is cast to RGKOView,
                    ' its SRECNR_VALUEFICColumn is taken, that column is narrowed to
                    ' ModelColumn(Of String), and Get(Of String) returns the result. Every getter
                    ' in this class is these four steps with other names.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("SRECNR_VALUEINFOCONDPARAM")>
            Public Property SRECNR_VALUEINFOCONDPARAM() As String
                Get
                    ' The narrowing cast to ModelColumn(Of String) lets Get be bound with T =
                    ' String. ModelColumn(Of String) and ModelColumn(Of Double) are distinct
                    ' closed generic types, so the object behind SRECNR_VALUEINFOCONDPARAMColumn
                    ' has to be a ModelColumn(Of String) for this cast to succeed.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("SRECNR_VALUEQMODE")>
            Public Property SRECNR_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Assigning Nothing to this String property hands a null reference straight to
                    ' Set. How an absent value is then stored is decided by Set, not by this
                    ' property.
                    Me.Set(Of String)(CType(CType(_container, RGKOView).SRECNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STANDORT_DESC")>
            Public Property STANDORT_VALUE() As String
                Get
                    ' These accessors compile only if RGKOView exposes a member named
                    ' STANDORT_VALUEColumn. Partial declarations of RGKOView and RGKORowView are
                    ' merged at compile time, so such members may be declared in any part of
                    ' either class.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STANDORT")>
            Public Property STANDORT_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STANDORT_VALUEFIC")>
            Public Property STANDORT_VALUEFIC() As String
                Get
                    ' Every accessor performs two casts on each call, and no column reference is
                    ' kept in the row, so a loop that reads many properties over many rows pays
                    ' that cost once per property access.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STANDORT_VALUEINFOCONDPARAM")>
            Public Property STANDORT_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STANDORT_VALUEQMODE")>
            Public Property STANDORT_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STANDORT_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' For this family, a label reading STATUS belongs to STATUS_VALUEDB, not to
            ''' STATUS_VALUE, which is labelled STATUS_DESC.
            ''' </summary>
            <DisplayName("STATUS_DESC")>
            Public Property STATUS_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUS")>
            Public Property STATUS_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUS_VALUEFIC")>
            Public Property STATUS_VALUEFIC() As String
                Get
                    ' The property type, the Get and Set type argument, and the ModelColumn type
                    ' argument are all String here. Changing the property type means changing all
                    ' three together with the column the view exposes, or the cast no longer
                    ' succeeds.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUS_VALUEINFOCONDPARAM")>
            Public Property STATUS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUS_VALUEQMODE")>
            Public Property STATUS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TAXKY_DESC")>
            Public Property TAXKY_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Trace of the assignment row.TAXKY_VALUE = s: the container is cast to
                    ' RGKOView, its TAXKY_VALUEColumn is narrowed to ModelColumn(Of String), and
                    ' Set(Of String) receives that column and s. Both casts run before Set is
                    ' called, so if either one throws, Set is never reached.
                    Me.Set(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TAXKY")>
            Public Property TAXKY_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TAXKY_VALUEFIC")>
            Public Property TAXKY_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TAXKY_VALUEINFOCONDPARAM")>
            Public Property TAXKY_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TAXKY_VALUEQMODE")>
            Public Property TAXKY_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).TAXKY_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZ_DESC")>
            Public Property UZ_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).UZ_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).UZ_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The DisplayName label has no effect on which column is read or written. Only the
            ''' column property named inside the accessors decides that, so editing a label string
            ''' changes only what is shown.
            ''' </summary>
            <DisplayName("UZ")>
            Public Property UZ_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).UZ_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).UZ_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZ_VALUEFIC")>
            Public Property UZ_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).UZ_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Renaming this property, unlike changing its label, breaks every caller and
                    ' any binding that refers to the member by name. UZ_VALUEFIC must be renamed
                    ' together with those uses.
                    Me.Set(Of String)(CType(CType(_container, RGKOView).UZ_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZ_VALUEINFOCONDPARAM")>
            Public Property UZ_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZ_VALUEQMODE")>
            Public Property UZ_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).UZ_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).UZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_DESC")>
            Public Property VGART_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VGART_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VGART_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART")>
            Public Property VGART_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VGART_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VGART_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUEFIC")>
            Public Property VGART_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VGART_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VGART_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUEINFOCONDPARAM")>
            Public Property VGART_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUEQMODE")>
            Public Property VGART_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VGART_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VORAUSZHLMWSTSL has six members, one more than the plain families. The extra member
            ''' is the numeric VORAUSZHLMWSTSL_VALUE1.
            ''' </summary>
            <DisplayName("VORAUSZHLMWSTSL_DESC")>
            Public Property VORAUSZHLMWSTSL_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VORAUSZHLMWSTSL_VALUE1 is the only Double property in this class; every other member
            ''' is a String.
            ''' </summary>
            <DisplayName("VORAUSZHLMWSTSL_VALUE1")>
            Public Property VORAUSZHLMWSTSL_VALUE1() As Double
                Get
                    ' This getter binds Get with T = Double and casts to ModelColumn(Of Double),
                    ' so the view's column must hold Double values. A ModelColumn(Of String) would
                    ' fail this cast even though all the sibling columns are strings.
                    Return Me.Get(Of Double)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUE1Column, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    ' Double is a value type, so this setter never receives a null. For example,
                    ' row.VORAUSZHLMWSTSL_VALUE1 = Nothing converts Nothing to 0.0 before the
                    ' call, and Set is handed 0.0. A caller therefore cannot pass "no value" as
                    ' distinct from zero through this property.
                    Me.Set(Of Double)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUE1Column, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' VORAUSZHLMWSTSL_VALUEDB stays a String while VORAUSZHLMWSTSL_VALUE1 is numeric, and
            ''' no conversion between the two happens in this class.
            ''' </summary>
            <DisplayName("VORAUSZHLMWSTSL")>
            Public Property VORAUSZHLMWSTSL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VORAUSZHLMWSTSL_VALUEFIC")>
            Public Property VORAUSZHLMWSTSL_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VORAUSZHLMWSTSL_VALUEINFOCONDPARAM")>
            Public Property VORAUSZHLMWSTSL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VORAUSZHLMWSTSL_VALUEQMODE")>
            Public Property VORAUSZHLMWSTSL_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).VORAUSZHLMWSTSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ZIELLANDSL has seven members, with two numbered String values, VALUE1 and VALUE2,
            ''' alongside the usual five.
            ''' </summary>
            <DisplayName("ZIELLANDSL_DESC")>
            Public Property ZIELLANDSL_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZIELLANDSL_VALUE1")>
            Public Property ZIELLANDSL_VALUE1() As String
                Get
                    ' Unlike VORAUSZHLMWSTSL_VALUE1, ZIELLANDSL_VALUE1 is a String, so the same
                    ' suffix does not mean the same type. Check the declared type before reusing
                    ' code across families.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZIELLANDSL_VALUE2")>
            Public Property ZIELLANDSL_VALUE2() As String
                Get
                    ' If a copy-paste slip pointed this getter or its setter at
                    ' ZIELLANDSL_VALUE1Column, the code would still compile and pass the cast,
                    ' because both columns are String columns. The two properties would then
                    ' silently share one column.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZIELLANDSL")>
            Public Property ZIELLANDSL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZIELLANDSL_VALUEFIC")>
            Public Property ZIELLANDSL_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZIELLANDSL_VALUEINFOCONDPARAM")>
            Public Property ZIELLANDSL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZIELLANDSL_VALUEQMODE")>
            Public Property ZIELLANDSL_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZIELLANDSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZTABRFRMBR_DESC")>
            Public Property ZTABRFRMBR_VALUE() As String
                Get
                    ' ZTABRFRMBR uses the plain five-member layout, with the usual labels
                    ' ZTABRFRMBR_DESC and ZTABRFRMBR on its VALUE and VALUEDB members.
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZTABRFRMBR")>
            Public Property ZTABRFRMBR_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZTABRFRMBR_VALUEFIC")>
            Public Property ZTABRFRMBR_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZTABRFRMBR_VALUEINFOCONDPARAM")>
            Public Property ZTABRFRMBR_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ZTABRFRMBR_VALUEQMODE")>
            Public Property ZTABRFRMBR_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' To add a family, repeat this pattern inside RGKORowView. Each property reads
                    ' its own column from the RGKOView container, its getter and setter name the
                    ' same column and type, and its DisplayName follows the VALUE and VALUEDB
                    ' label rule.
                    Me.Set(Of String)(CType(CType(_container, RGKOView).ZTABRFRMBR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace

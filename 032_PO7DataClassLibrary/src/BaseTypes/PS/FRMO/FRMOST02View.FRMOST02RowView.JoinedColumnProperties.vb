' Gives each row of the FRMOST02View model typed, read-write String properties for columns grouped
' under ADRS_GROUPRELA, ADRS_LOGINIDSBER, KOMU_CHKIDLINK and RELAFAML_DEFAULTIDBER. No property
' stores anything itself. Each accessor casts the row's _container to FRMOST02View, takes the
' matching column member from it, casts that to ModelColumn(Of String) and passes it to the
' inherited Get(Of String) or Set(Of String), so the values live wherever ModelRowView keeps them.
' A row view therefore works only while its _container is a FRMOST02View that exposes a column
' member for each property here. The DisplayName attributes set the label that
' TypeDescriptor-based consumers such as grids show, and for some properties that label is not the
' property name. Option Strict On is why every conversion is written out with DirectCast, and the
' Inherits clauses repeated on both partial declarations must name the same base classes as every
' other part of these classes, or the project does not compile.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.FRMO

Partial Public Class FRMOST02View
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class FRMOST02RowView
        Inherits ModelRowView

        <DisplayName("ADRS_GROUPRELA_VALUE5")>
        Public Property ADRS_GROUPRELA_VALUE5 As String
            Get
                ' The value is fetched, not stored. _container goes through CObj so that
                ' DirectCast to FRMOST02View compiles whatever _container's declared type is,
                ' which moves the type check to run time. A Nothing container makes the member
                ' access throw NullReferenceException, and a container of another class throws
                ' InvalidCastException. The column member is then cast to ModelColumn(Of String)
                ' and handed to the inherited Get(Of String), whose String result is returned
                ' unchanged.
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Mirrors the getter: it resolves the same ADRS_GROUPRELA_VALUE5Column through the
                ' same two casts, then passes the column and the incoming value, Nothing included,
                ' to the inherited Set(Of String). Any validation or change tracking is decided
                ' there, not in this property.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_GROUPRELA_VALUE6")>
        Public Property ADRS_GROUPRELA_VALUE6 As String
            Get
                ' Each access repeats both casts, and this part caches neither the container nor
                ' the column. Example: reading row.ADRS_GROUPRELA_VALUE6 goes _container, then
                ' FRMOST02View, then ADRS_GROUPRELA_VALUE6Column, then ModelColumn(Of String),
                ' then Get(Of String), and returns its String.
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE6Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The getter and setter must name the same column member. If an edit makes them
                ' differ, a value written through this property is no longer the one read back.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE6Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_GROUPRELA_VALUE7")>
        Public Property ADRS_GROUPRELA_VALUE7 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE7Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE7Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_GROUPRELA_VALUE8")>
        Public Property ADRS_GROUPRELA_VALUE8 As String
            Get
                ' DirectCast does no value conversion. The object returned by
                ' ADRS_GROUPRELA_VALUE8Column must actually be a ModelColumn(Of String) instance,
                ' or this read throws InvalidCastException instead of converting.
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE8Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUE8Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label here is ADRS_GROUPRELA while the property is ADRS_GROUPRELA_VALUEDB. Every
        ''' _VALUEDB property in this file is labelled with its name minus that suffix. Code that
        ''' finds properties by display text therefore sees a different string from code that uses
        ''' the property or column name, and renaming one leaves the other as it was.
        ''' </summary>
        <DisplayName("ADRS_GROUPRELA")>
        Public Property ADRS_GROUPRELA_VALUEDB As String
            Get
                ' The column member read here is named after the property,
                ' ADRS_GROUPRELA_VALUEDBColumn, not after the display label, so the label can
                ' change without touching this lookup.
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' In every group, the _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE properties keep
        ''' labels equal to their names, unlike the _VALUEDB and plain _VALUE members. For the
        ''' RELAFAML_DEFAULTIDBER ID set, the matching properties are IDFIC, IDINFOCONDPARAM and
        ''' IDQMODE.
        ''' </summary>
        <DisplayName("ADRS_GROUPRELA_VALUEFIC")>
        Public Property ADRS_GROUPRELA_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' An empty string and Nothing reach Set(Of String) as two different inputs; this
                ' setter normalizes neither.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_GROUPRELA_VALUEINFOCONDPARAM")>
        Public Property ADRS_GROUPRELA_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The ADRS_GROUPRELA members end here. The ADRS_LOGINIDSBER set that follows has the same
        ''' suffixes but has a single unnumbered _VALUE property instead of numbered ones.
        ''' </summary>
        <DisplayName("ADRS_GROUPRELA_VALUEQMODE")>
        Public Property ADRS_GROUPRELA_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_GROUPRELA_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled ADRS_LOGINIDSBER_DESC although the property and its column are
        ''' ADRS_LOGINIDSBER_VALUE. The same _VALUE-to-_DESC label pattern is used for
        ''' KOMU_CHKIDLINK_VALUE and RELAFAML_DEFAULTIDBER_VALUE below.
        ''' </summary>
        <DisplayName("ADRS_LOGINIDSBER_DESC")>
        Public Property ADRS_LOGINIDSBER_VALUE As String
            Get
                ' Trace for a read: row.ADRS_LOGINIDSBER_VALUE casts _container to FRMOST02View,
                ' reads ADRS_LOGINIDSBER_VALUEColumn, casts it to ModelColumn(Of String), and
                ' returns what Get(Of String) gives for that column on this row. The _DESC label
                ' plays no part in the lookup.
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label ADRS_LOGINIDSBER drops the _VALUEDB suffix, following the same rule as
        ''' ADRS_GROUPRELA_VALUEDB.
        ''' </summary>
        <DisplayName("ADRS_LOGINIDSBER")>
        Public Property ADRS_LOGINIDSBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The _VALUEDB property and the plain _VALUE property write to two separate
                ' columns. Nothing in this file keeps them in step, so a caller that changes one
                ' leaves the other as it was.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_LOGINIDSBER_VALUEFIC")>
        Public Property ADRS_LOGINIDSBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_LOGINIDSBER_VALUEINFOCONDPARAM")>
        Public Property ADRS_LOGINIDSBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ADRS_LOGINIDSBER_VALUEQMODE")>
        Public Property ADRS_LOGINIDSBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Like every setter here, this one throws before Set(Of String) is reached if
                ' _container is Nothing or not a FRMOST02View, so the write has no effect.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).ADRS_LOGINIDSBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KOMU_CHKIDLINK_VALUE is the unnumbered member of this group, labelled
        ''' KOMU_CHKIDLINK_DESC. Its numbered siblings VALUE1 to VALUE23 each have a column of their
        ''' own.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK_DESC")>
        Public Property KOMU_CHKIDLINK_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The numbered KOMU_CHKIDLINK members are in ordinal string order, not numeric order:
        ''' VALUE1, then VALUE10 through VALUE19, then VALUE2, then VALUE20 through VALUE23, then
        ''' VALUE3 to VALUE9. Search by name rather than by position when adding or editing one.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK_VALUE1")>
        Public Property KOMU_CHKIDLINK_VALUE1 As String
            Get
                ' Example of a write and then a read: setting row.KOMU_CHKIDLINK_VALUE1 = "A"
                ' sends KOMU_CHKIDLINK_VALUE1Column and "A" to Set(Of String). The next read of
                ' the same property passes that same column to Get(Of String).
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE10 sits right after VALUE1 only because of the ordinal order. Its column,
        ''' KOMU_CHKIDLINK_VALUE10Column, is separate from the one VALUE1 uses.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK_VALUE10")>
        Public Property KOMU_CHKIDLINK_VALUE10 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE10Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE10Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE11")>
        Public Property KOMU_CHKIDLINK_VALUE11 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE11Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE11Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE12")>
        Public Property KOMU_CHKIDLINK_VALUE12 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE12Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE12Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE13")>
        Public Property KOMU_CHKIDLINK_VALUE13 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE13Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE13Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE14")>
        Public Property KOMU_CHKIDLINK_VALUE14 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE14Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE14Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE15")>
        Public Property KOMU_CHKIDLINK_VALUE15 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE15Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE15Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE16")>
        Public Property KOMU_CHKIDLINK_VALUE16 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE16Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE16Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE17")>
        Public Property KOMU_CHKIDLINK_VALUE17 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE17Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE17Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE18")>
        Public Property KOMU_CHKIDLINK_VALUE18 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE18Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE18Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE19")>
        Public Property KOMU_CHKIDLINK_VALUE19 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE19Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE19Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE2 comes after VALUE19 here. Each numbered property names the column with the same
        ''' number, so moving a block of properties does not change which column any of them reads,
        ''' as long as property and column names stay paired.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK_VALUE2")>
        Public Property KOMU_CHKIDLINK_VALUE2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE20 through VALUE23 complete the numbered range, and VALUE23 is the highest
        ''' KOMU_CHKIDLINK number in this file.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK_VALUE20")>
        Public Property KOMU_CHKIDLINK_VALUE20 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE20Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE20Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE21")>
        Public Property KOMU_CHKIDLINK_VALUE21 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE21Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE21Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE22")>
        Public Property KOMU_CHKIDLINK_VALUE22 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE22Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE22Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE23")>
        Public Property KOMU_CHKIDLINK_VALUE23 As String
            Get
                ' Neighbouring numbered accessors differ only in the column member they name.
                ' Because every column has the same type, a copy-and-edit that updates the Get
                ' line but not the Set line, or the other way round, compiles cleanly and makes
                ' reads and writes disagree.
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE23Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE23Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE3")>
        Public Property KOMU_CHKIDLINK_VALUE3 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE4")>
        Public Property KOMU_CHKIDLINK_VALUE4 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE5")>
        Public Property KOMU_CHKIDLINK_VALUE5 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE6")>
        Public Property KOMU_CHKIDLINK_VALUE6 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE6Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE6Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE7")>
        Public Property KOMU_CHKIDLINK_VALUE7 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE7Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE7Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUE8")>
        Public Property KOMU_CHKIDLINK_VALUE8 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE8Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE8Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE9 is the last numbered member only because of the ordinal order; it is not the
        ''' highest number.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK_VALUE9")>
        Public Property KOMU_CHKIDLINK_VALUE9 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE9Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUE9Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled KOMU_CHKIDLINK, dropping _VALUEDB like the other _VALUEDB properties.
        ''' </summary>
        <DisplayName("KOMU_CHKIDLINK")>
        Public Property KOMU_CHKIDLINK_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUEFIC")>
        Public Property KOMU_CHKIDLINK_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUEINFOCONDPARAM")>
        Public Property KOMU_CHKIDLINK_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMU_CHKIDLINK_VALUEQMODE")>
        Public Property KOMU_CHKIDLINK_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The casts in this setter fail the same way as in the getter: a write through a
                ' row whose _container is Nothing or not a FRMOST02View throws before Set(Of
                ' String) runs.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).KOMU_CHKIDLINK_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' RELAFAML_DEFAULTIDBER has two parallel sets. The ID set is ID, ID1, ID2, IDDB, IDFIC,
        ''' IDINFOCONDPARAM and IDQMODE, and the VALUE set is VALUE, VALUE1 to VALUE3 and VALUEDB.
        ''' Each property reads its own column, and nothing here copies between the two sets.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER_ID")>
        Public Property RELAFAML_DEFAULTIDBER_ID As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_ID1")>
        Public Property RELAFAML_DEFAULTIDBER_ID1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_ID1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_ID1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_ID2")>
        Public Property RELAFAML_DEFAULTIDBER_ID2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_ID2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_ID2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the _VALUEDB members, IDDB keeps its full name, RELAFAML_DEFAULTIDBER_IDDB, as
        ''' its label. Only the VALUE-set DB property is shown with the bare RELAFAML_DEFAULTIDBER
        ''' label.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER_IDDB")>
        Public Property RELAFAML_DEFAULTIDBER_IDDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_IDFIC")>
        Public Property RELAFAML_DEFAULTIDBER_IDFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_IDINFOCONDPARAM")>
        Public Property RELAFAML_DEFAULTIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_IDQMODE")>
        Public Property RELAFAML_DEFAULTIDBER_IDQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled RELAFAML_DEFAULTIDBER_DESC, the same _VALUE-to-_DESC relabelling used for
        ''' ADRS_LOGINIDSBER_VALUE and KOMU_CHKIDLINK_VALUE.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER_DESC")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' RELAFAML_DEFAULTIDBER_VALUE1 to VALUE3 keep labels equal to their names, like the
        ''' numbered members of the other groups.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER_VALUE1")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_VALUE2")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Example: r.RELAFAML_DEFAULTIDBER_VALUE2 = Nothing passes
                ' RELAFAML_DEFAULTIDBER_VALUE2Column and Nothing straight to Set(Of String). How
                ' that call treats Nothing is decided there, not in this property.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RELAFAML_DEFAULTIDBER_VALUE3")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE3 As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The last property of the nested row view, labelled RELAFAML_DEFAULTIDBER. In this group,
        ''' VALUEDB here and VALUE with its _DESC label are the two properties whose labels differ
        ''' from their names.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER")>
        Public Property RELAFAML_DEFAULTIDBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' A new column follows this exact shape: a DisplayName, a String property, and a
                ' getter and setter that both name the matching Column member on FRMOST02View.
                ' That member's declared type must be one DirectCast can convert to ModelColumn(Of
                ' String), and its value must actually be one at run time.
                Me.[Set](Of String)(DirectCast(DirectCast(CObj(_container), FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property


    End Class

End Class


End Namespace

' Exposes one row of an FRMOST03View as typed String properties, one for each view column they
' name. Every getter and setter reaches back to the owning view through the inherited _container,
' casts it to FRMOST03View, reads the matching column property, casts that to ModelColumn(Of
' String), and hands it to the inherited Get or Set. These properties cache nothing, so each
' access asks the view again, and the row must sit in an FRMOST03View before any of them is
' touched. The DisplayName attributes give the names that TypeDescriptor-driven tools such as
' grids and property editors show, and four of them differ from their property names.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View

    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class FRMOST03RowView

        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName sets the text that data-bound controls and property editors read through
        ''' TypeDescriptor. Here it matches the property name, so reflection and display-name
        ''' lookups use the same string for this column.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUEINFOCONDPARAM")>
        Public Property CHECKIDFIRM_VALUEINFOCONDPARAM As String
            Get
                ' The read runs from the inside out. _container is cast to FRMOST03View, its
                ' CHECKIDFIRM_VALUEINFOCONDPARAMColumn is fetched and cast to ModelColumn(Of
                ' String), and that column goes to Get(Of String), whose result is returned
                ' unchanged. A Nothing _container throws NullReferenceException on the member
                ' access, and another container type throws InvalidCastException.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter finds the column exactly as the getter does and passes it, with
                ' value, to Set(Of String). Nothing is checked or converted on this side, so
                ' Nothing and empty strings reach Set as given.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name drops the _VALUEDB suffix, so grids label this property CHECKIDFIRM.
        ''' Code that finds columns by display name must ask for CHECKIDFIRM, while code that uses
        ''' PropertyDescriptor.Name or reflection must ask for CHECKIDFIRM_VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDFIRM")>
        Public Property CHECKIDFIRM_VALUEDB As String
            Get
                ' The column comes from the view on every read and is not held by the row.
                ' Whatever the view's CHECKIDFIRM_VALUEDBColumn property returns at that moment is
                ' the column used.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The getter and setter must name the same view column. If a property copied from
                ' this one is edited on only one side, reads and writes go to different columns
                ' and no error is raised.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The numbered properties run from CHECKIDFIRM_VALUE1 to CHECKIDFIRM_VALUE23, and each is
        ''' tied only to the view column with the same number. For example, CHECKIDFIRM_VALUE1 uses
        ''' CHECKIDFIRM_VALUE1Column and no other.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE1")>
        Public Property CHECKIDFIRM_VALUE1 As String
            Get
                ' The outer DirectCast to ModelColumn(Of String) does not convert. If the object
                ' the view returns for CHECKIDFIRM_VALUE1Column is not a ModelColumn(Of String),
                ' the read throws InvalidCastException.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Assigning row.CHECKIDFIRM_VALUE1 = "A" resolves the view's
                ' CHECKIDFIRM_VALUE1Column and calls Set(Of String)(thatColumn, "A"). The string
                ' is neither trimmed nor validated here.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE2")>
        Public Property CHECKIDFIRM_VALUE2 As String
            Get
                ' This getter adds no default of its own. For a cell that was never set, it
                ' returns whatever Get(Of String) yields for that column.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Set receives the column object, not a name or an index. Renaming this property
                ' or its display name therefore leaves the stored data reachable, and only
                ' pointing it at a different view column changes which cell it touches.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' From here through CHECKIDFIRM_VALUE23, every display name repeats its property name
        ''' exactly. These slots are found by the same string in reflection and in
        ''' TypeDescriptor-based tools.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE3")>
        Public Property CHECKIDFIRM_VALUE3 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE4")>
        Public Property CHECKIDFIRM_VALUE4 As String
            Get
                ' Each read does two casts and one property read on the view before calling Get. A
                ' loop over many rows and all 23 slots pays that cost on every access, because
                ' nothing is cached here.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' As with every setter in this class, the value is stored only through the column
                ' that the getter above also reads. Round-tripping VALUE4 therefore depends on
                ' both lines naming CHECKIDFIRM_VALUE4Column.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE5")>
        Public Property CHECKIDFIRM_VALUE5 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Anything beyond storing, such as change notification or validation, can come
                ' only from the inherited Set, because this property adds no code of its own
                ' around the call.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE6")>
        Public Property CHECKIDFIRM_VALUE6 As String
            Get
                ' The casts bind this row class to FRMOST03View. A row whose container is any
                ' other ModelView subclass fails on every property here, not on this one alone.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE6Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE6Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE7")>
        Public Property CHECKIDFIRM_VALUE7 As String
            Get
                ' The column property name is built as property name plus "Column":
                ' CHECKIDFIRM_VALUE7 reads CHECKIDFIRM_VALUE7Column. Keeping that pairing lets a
                ' maintainer find the backing column on the view by name alone.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE7Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE7Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE8")>
        Public Property CHECKIDFIRM_VALUE8 As String
            Get
                ' Reading row.CHECKIDFIRM_VALUE8 calls Get(Of String) with the view's
                ' CHECKIDFIRM_VALUE8Column. Its result goes straight back to the caller, with no
                ' trimming or Nothing-to-empty mapping.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE8Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE8Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE9")>
        Public Property CHECKIDFIRM_VALUE9 As String
            Get
                ' Example trace for slot 9: _container is cast to FRMOST03View, then
                ' CHECKIDFIRM_VALUE9Column is cast to ModelColumn(Of String), then Get(Of String)
                ' is called. A failure in either cast stops the read before Get runs.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE9Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE9Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Two-digit slots follow the same form as single-digit ones. A tool that sorts these
        ''' properties by name as plain strings gives the order VALUE1, VALUE10, VALUE11 … VALUE19,
        ''' VALUE2, VALUE20, and not numeric order.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE10")>
        Public Property CHECKIDFIRM_VALUE10 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE10Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE10Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE11")>
        Public Property CHECKIDFIRM_VALUE11 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE11Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing goes through the same two casts as reading, so a misconfigured container
                ' makes assignments fail just as reads do. A value is never silently dropped by
                ' this setter.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE11Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE12")>
        Public Property CHECKIDFIRM_VALUE12 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE12Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE12Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE13")>
        Public Property CHECKIDFIRM_VALUE13 As String
            Get
                ' Get(Of String) names its type argument explicitly rather than letting it be
                ' inferred. That argument must stay String to match the ModelColumn(Of String)
                ' cast on the same line.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE13Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE13Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE14")>
        Public Property CHECKIDFIRM_VALUE14 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE14Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Setting this slot to Nothing passes Nothing through to Set. Clearing a value and
                ' storing an empty string are therefore different calls here, and Set decides how
                ' they differ.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE14Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE15")>
        Public Property CHECKIDFIRM_VALUE15 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE15Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE15Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE16")>
        Public Property CHECKIDFIRM_VALUE16 As String
            Get
                ' Slot 16 follows the same read path: the container cast, then the
                ' CHECKIDFIRM_VALUE16Column lookup, then the column cast, then Get. Only the
                ' column differs from its neighbours.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE16Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE16Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE17")>
        Public Property CHECKIDFIRM_VALUE17 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE17Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Because each setter names its column directly, assigning one numbered slot never
                ' touches another. Writing VALUE17 leaves VALUE16 and VALUE18 as they were.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE17Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE18")>
        Public Property CHECKIDFIRM_VALUE18 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE18Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE18Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE19")>
        Public Property CHECKIDFIRM_VALUE19 As String
            Get
                ' Changing the property type from String would require changing all three places
                ' on this line: the Get type argument, the ModelColumn type argument and the
                ' property declaration.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE19Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE19Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE20")>
        Public Property CHECKIDFIRM_VALUE20 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE20Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE20Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' CHECKIDFIRM_VALUE23 is the highest numbered CHECKIDFIRM slot declared here. A
        ''' name-building loop over these slots runs from 1 to 23, which gives 23 properties.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE21")>
        Public Property CHECKIDFIRM_VALUE21 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE21Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE21Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE22")>
        Public Property CHECKIDFIRM_VALUE22 As String
            Get
                ' The read for VALUE22 depends on the view exposing CHECKIDFIRM_VALUE22Column. The
                ' property name is resolved when compiling, so removing that column from the view
                ' breaks the build rather than failing at run time.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE22Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE22Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDFIRM_VALUE23")>
        Public Property CHECKIDFIRM_VALUE23 As String
            Get
                ' Like the other numbered getters, this one returns Get's result directly. Callers
                ' that need an empty string rather than Nothing must map it themselves.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE23Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDFIRM_VALUE23Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name differs: this property, CHECKIDSPECIALISM_VALUE, is labelled
        ''' CHECKIDSPECIALISM_DESC, while the label CHECKIDSPECIALISM belongs to
        ''' CHECKIDSPECIALISM_VALUEDB below. A tool looking up the display name CHECKIDSPECIALISM
        ''' therefore lands on VALUEDB, not here.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_DESC")>
        Public Property CHECKIDSPECIALISM_VALUE As String
            Get
                ' Reading row.CHECKIDSPECIALISM_VALUE passes the view's
                ' CHECKIDSPECIALISM_VALUEColumn to Get(Of String). The _DESC label changes only
                ' what tools show, not which column is read.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Assignments under the _DESC label still write to CHECKIDSPECIALISM_VALUEColumn.
                ' A grid cell headed CHECKIDSPECIALISM_DESC edits this column.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' CHECKIDSPECIALISM_VALUEFIC keeps its own name as its display name. It is read and
        ''' written through CHECKIDSPECIALISM_VALUEFICColumn and shares no storage with
        ''' CHECKIDSPECIALISM_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUEFIC")>
        Public Property CHECKIDSPECIALISM_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing VALUEFIC calls Set only for its own column. Any link between this value
                ' and CHECKIDSPECIALISM_VALUE would have to come from code outside these
                ' properties.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUEQMODE")>
        Public Property CHECKIDSPECIALISM_VALUEQMODE As String
            Get
                ' The VALUEQMODE read has the same failure modes as every other getter: a Nothing
                ' container raises NullReferenceException, and a wrong container or column type
                ' raises InvalidCastException.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' CHECKIDSPECIALISM has 28 properties in this class: VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM, VALUEDB and VALUE1 to VALUE23. Each has its own view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUEINFOCONDPARAM")>
        Public Property CHECKIDSPECIALISM_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The INFOCONDPARAM setter stores its text through its own column, just as
                ' CHECKIDFIRM_VALUEINFOCONDPARAM does for CHECKIDFIRM. The two never share a cell.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Like CHECKIDFIRM_VALUEDB, this property drops the _VALUEDB suffix from its display name
        ''' and appears in tools as CHECKIDSPECIALISM.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM")>
        Public Property CHECKIDSPECIALISM_VALUEDB As String
            Get
                ' The read uses CHECKIDSPECIALISM_VALUEDBColumn, whatever label the attribute
                ' above gives. Display names and storage are independent of each other.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Assigning CHECKIDSPECIALISM_VALUEDB = "X" calls Set(Of
                ' String)(CHECKIDSPECIALISM_VALUEDBColumn, "X"). CHECKIDSPECIALISM_VALUE is left
                ' as it was.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' CHECKIDSPECIALISM_VALUE1 to VALUE23 repeat the numbered pattern of CHECKIDFIRM, one
        ''' property per view column of the same number, with display names equal to property names.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE1")>
        Public Property CHECKIDSPECIALISM_VALUE1 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE2")>
        Public Property CHECKIDSPECIALISM_VALUE2 As String
            Get
                ' For slot 2, the column name is the property name plus "Column". This pairing
                ' must hold on both the getter and the setter line.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE3")>
        Public Property CHECKIDSPECIALISM_VALUE3 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE4")>
        Public Property CHECKIDSPECIALISM_VALUE4 As String
            Get
                ' Each numbered getter resolves its column again on every call. Reading VALUE4
                ' twice performs both casts and the view property read twice.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE5")>
        Public Property CHECKIDSPECIALISM_VALUE5 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Set gets only this slot's column. Writing VALUE5 never touches VALUE4, VALUE6 or
                ' any CHECKIDFIRM slot.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE6")>
        Public Property CHECKIDSPECIALISM_VALUE6 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE6Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE6Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE7")>
        Public Property CHECKIDSPECIALISM_VALUE7 As String
            Get
                ' A Nothing _container makes this read throw before Get is reached. No fallback
                ' value is returned.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE7Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE7Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE8")>
        Public Property CHECKIDSPECIALISM_VALUE8 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE8Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE8Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE9")>
        Public Property CHECKIDSPECIALISM_VALUE9 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE9Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter passes value unchanged, so a string longer or shorter than any stored
                ' form reaches Set exactly as supplied.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE9Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE10")>
        Public Property CHECKIDSPECIALISM_VALUE10 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE10Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE10Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE11")>
        Public Property CHECKIDSPECIALISM_VALUE11 As String
            Get
                ' Slot 11 reads CHECKIDSPECIALISM_VALUE11Column. Sorting names as strings puts it
                ' between VALUE10 and VALUE12, but before VALUE2.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE11Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE11Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE12")>
        Public Property CHECKIDSPECIALISM_VALUE12 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE12Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE12Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE13")>
        Public Property CHECKIDSPECIALISM_VALUE13 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE13Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing through the property name keeps compile-time checking. The Set call
                ' names the column member directly, so a misspelled column fails to build.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE13Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE14")>
        Public Property CHECKIDSPECIALISM_VALUE14 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE14Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE14Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE15")>
        Public Property CHECKIDSPECIALISM_VALUE15 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE15Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE15Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE16")>
        Public Property CHECKIDSPECIALISM_VALUE16 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE16Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE16Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE17")>
        Public Property CHECKIDSPECIALISM_VALUE17 As String
            Get
                ' Getter for slot 17. Any conversion of the stored value to String happens inside
                ' Get(Of String), not here.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE17Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE17Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE18")>
        Public Property CHECKIDSPECIALISM_VALUE18 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE18Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE18Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE19")>
        Public Property CHECKIDSPECIALISM_VALUE19 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE19Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE19Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE20")>
        Public Property CHECKIDSPECIALISM_VALUE20 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE20Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Setter for slot 20. Like the others, it adds no validation, and any rule on the
                ' value lives in Set or in the callers.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE20Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE21")>
        Public Property CHECKIDSPECIALISM_VALUE21 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE21Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE21Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE22")>
        Public Property CHECKIDSPECIALISM_VALUE22 As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE22Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE22Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' CHECKIDSPECIALISM_VALUE23 is the highest numbered CHECKIDSPECIALISM slot declared here.
        ''' Loops over this group by number run from 1 to 23.
        ''' </summary>
        <System.ComponentModel.DisplayName("CHECKIDSPECIALISM_VALUE23")>
        Public Property CHECKIDSPECIALISM_VALUE23 As String
            Get
                ' Same read path as the other 22 numbered CHECKIDSPECIALISM slots. Only the column
                ' member, CHECKIDSPECIALISM_VALUE23Column, changes.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE23Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).CHECKIDSPECIALISM_VALUE23Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Like CHECKIDSPECIALISM_VALUE, this property is labelled with a _DESC suffix,
        ''' DCSIGNINFORM_DESC, although its name ends in _VALUE. Display-name lookups must use the
        ''' _DESC form.
        ''' </summary>
        <System.ComponentModel.DisplayName("DCSIGNINFORM_DESC")>
        Public Property DCSIGNINFORM_VALUE As String
            Get
                ' The read uses DCSIGNINFORM_VALUEColumn on the view, so the _DESC label does not
                ' change which column is read.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).DCSIGNINFORM_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writes under the DCSIGNINFORM_DESC label go to DCSIGNINFORM_VALUEColumn through
                ' Set(Of String), with value unchanged.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).DCSIGNINFORM_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DCSIGNINFORM_VALUEFIC keeps its own name as its display name and has a column separate
        ''' from DCSIGNINFORM_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("DCSIGNINFORM_VALUEFIC")>
        Public Property DCSIGNINFORM_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).DCSIGNINFORM_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing VALUEFIC stores only into DCSIGNINFORM_VALUEFICColumn.
                ' DCSIGNINFORM_VALUE is not updated alongside it by this property.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).DCSIGNINFORM_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DCSIGNINFORM_VALUEQMODE is the last property declared in this class part. Its display
        ''' name matches its property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("DCSIGNINFORM_VALUEQMODE")>
        Public Property DCSIGNINFORM_VALUEQMODE As String
            Get
                ' The read resolves DCSIGNINFORM_VALUEQMODEColumn through the same two casts. It
                ' throws on a Nothing or non-FRMOST03View container, just as every getter above
                ' does.
                Return Me.Get(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).DCSIGNINFORM_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter mirrors the getter's column exactly. Reads and writes of VALUEQMODE
                ' both go through DCSIGNINFORM_VALUEQMODEColumn.
                Me.Set(Of String)(DirectCast(DirectCast(Me._container, FRMOST03View).DCSIGNINFORM_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class
End Namespace

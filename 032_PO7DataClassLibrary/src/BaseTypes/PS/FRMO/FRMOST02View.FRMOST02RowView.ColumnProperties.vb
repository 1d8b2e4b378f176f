' Exposes the columns of an FRMOST02View as typed properties on its nested row type
' FRMOST02RowView, so callers can read and write a row's cells by name. Every getter and setter
' takes the same path: it casts the inherited _container field to FRMOST02View, reads the matching
' column object from that view, casts it to ModelColumn(Of T), and passes it to the inherited
' Get(Of T) or Set(Of T) of ModelRowView. The row keeps no per-column field in this part. Column
' objects belong to the container view and are looked up again on every access. The one ordering
' rule is that _container must already refer to an FRMOST02View before any of these properties is
' used.
Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST02View
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class FRMOST02RowView
        Inherits ObroFen.Data.ModelRowView
        ''' <summary>
        ''' The DisplayName attribute sets the name that System.ComponentModel property descriptors
        ''' report for this property, here the property name without its FRMOST02_ prefix:
        ''' FRMOST02_ANWENDUNGSART is listed as ANWENDUNGSART. Code that looks up properties by
        ''' display name must use the shorter string.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANWENDUNGSART")>
        Public Property FRMOST02_ANWENDUNGSART As String
            Get
                ' Converting _container to Object first lets DirectCast compile whatever type
                ' _container is declared as. At run time a container of any other type throws
                ' InvalidCastException. A container that is Nothing passes through DirectCast as
                ' Nothing and then fails with NullReferenceException when the column member is
                ' read.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).FRMOST02_ANWENDUNGSARTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter hands value to Set(Of String) unchanged, column first and value
                ' second, with no trimming, length check or null check at this level. Nothing and
                ' an empty string both reach Set as given, so any validation has to live in Set or
                ' in the column.
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).FRMOST02_ANWENDUNGSARTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' This is the only Integer property in this part; every other property is a String. Its
        ''' getter, setter, column cast and type argument all use Integer together, and changing the
        ''' column's type means changing all four places at once.
        ''' </summary>
        <System.ComponentModel.DisplayName("KOMU_SENDMAIL")>
        Public Property FRMOST02_KOMU_SENDMAIL As Integer
            Get
                ' Get(Of Integer) returns a value type, so this property never yields Nothing to
                ' the caller, whatever the column holds.
                Return Me.[Get](Of Integer)(CType(DirectCast(CObj(Me._container), FRMOST02View).FRMOST02_KOMU_SENDMAILColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                ' In Visual Basic, assigning Nothing to an Integer property delivers 0, so
                ' "row.FRMOST02_KOMU_SENDMAIL = Nothing" passes 0 to Set. Through this setter a
                ' cleared value cannot be told apart from an explicit zero.
                Me.[Set](Of Integer)(CType(DirectCast(CObj(Me._container), FRMOST02View).FRMOST02_KOMU_SENDMAILColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)), value)
            End Set
        End Property
        ''' <summary>
        ''' Here the display name differs from the property name: the property is
        ''' ADRS_CHKIDINTERNCOM_VALUE, but descriptors report it as ADRS_CHKIDINTERNCOM_DESC.
        ''' Binding or lookup code that goes by display name must ask for the _DESC form, while code
        ''' must use the _VALUE name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_DESC")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE As String
            Get
                ' Each accessor names its column explicitly, formed as the property name plus
                ' "Column": ADRS_CHKIDINTERNCOM_VALUE reads ADRS_CHKIDINTERNCOM_VALUEColumn.
                ' Renaming either side needs the other renamed too, or the accessor will no longer
                ' find its column on the view.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The numbered series ADRS_CHKIDINTERNCOM_VALUE1 to VALUE23 is listed in string order, not
        ''' numeric order: 1, 10 to 19, 2, 20 to 23, then 3 to 9. For example, VALUE2 appears only
        ''' after VALUE19.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE1")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE1 As String
            Get
                ' The number is written three times per property: in the DisplayName, in the
                ' property name and in the column name. All three have to agree, or a property
                ' will read a neighbouring column.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE10 follows VALUE1 directly because "10" sorts before "2" as text.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE10")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE10 As String
            Get
                ' Like every getter here, the String type argument, the ModelColumn(Of String)
                ' cast and the property type are the same. The CType succeeds only if the view's
                ' column member is, or converts to, a ModelColumn(Of String); otherwise the read
                ' throws.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE10Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing VALUE10 touches only VALUE10Column. No setter in this part updates,
                ' clears or copies any other column, so related numbered values are never kept in
                ' step here.
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE10Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE11")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE11 As String
            Get
                ' The container cast is repeated in every accessor rather than stored, so a row
                ' whose _container changes later resolves its columns against the new view on the
                ' next access.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE11Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE11Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE12")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE12 As String
            Get
                ' Reading several numbered values in a loop costs one container cast, one column
                ' lookup and one Get call per property per read. Nothing is cached between reads.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE12Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE12Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE13")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE13 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE13Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' As with the other String setters, passing Nothing is allowed at this level and
                ' is forwarded as is.
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE13Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE14")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE14 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE14Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE14Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE15")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE15 As String
            Get
                ' In the Get call the cast column is the only argument, so the row view chooses
                ' which cell to return from that column object alone.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE15Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE15Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE16")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE16 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE16Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' VALUE16 is written only through its own column. Setting it does not change
                ' VALUE1 or VALUE6, even though their names share digits.
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE16Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE17")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE17 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE17Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE17Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE18")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE18 As String
            Get
                ' VALUE18 and VALUE19 close the 10 to 19 block before the single-digit VALUE2
                ' appears.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE18Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE18Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE19")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE19 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE19Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE19Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE2 sits here, after VALUE19, because of the text ordering of the series.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE2")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE2 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE20 begins the last two-digit block of this series, which runs up to VALUE23; no
        ''' higher number is declared for ADRS_CHKIDINTERNCOM in this part.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE20")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE20 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE20Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE20Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE21")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE21 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE21Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE21Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE22 follows the same column pattern: the property name plus "Column" on
        ''' FRMOST02View.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE22")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE22 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE22Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE22Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE23")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE23 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE23Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' VALUE23 is the highest-numbered ADRS_CHKIDINTERNCOM property, and its setter
                ' writes only VALUE23Column.
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE23Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Single-digit VALUE3 to VALUE9 come after the twenties, since "3" sorts after "23" as
        ''' text. Together they complete the 23 numbered properties: 1 plus 10 to 19, 2 plus 20 to
        ''' 23, and 3 to 9.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE3")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE3 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE4")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE4 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE5 has the same shape as every numbered entry: DisplayName, property name and column
        ''' all carry the same suffix.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE5")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE5 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE6")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE6 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE6Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE6Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE7")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE7 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE7Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE7Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE8")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE8 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE8Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE8Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE9 is the last numbered ADRS_CHKIDINTERNCOM property in source order, although it is
        ''' not the highest number.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUE9")>
        Public Property ADRS_CHKIDINTERNCOM_VALUE9 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE9Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUE9Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Here the bare group name ADRS_CHKIDINTERNCOM is the display name of the VALUEDB
        ''' property, not of VALUE. A lookup by display name for ADRS_CHKIDINTERNCOM therefore lands
        ''' on ADRS_CHKIDINTERNCOM_VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM")>
        Public Property ADRS_CHKIDINTERNCOM_VALUEDB As String
            Get
                ' VALUEDB reads its own column, separate from VALUE and the numbered columns. A
                ' value written to one of them is not visible through VALUEDB unless Set or the
                ' view links them elsewhere.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' From VALUEFIC onward, the DisplayName equals the property name again, so descriptor
        ''' lookups and code use the same string.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUEFIC")>
        Public Property ADRS_CHKIDINTERNCOM_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEINFOCONDPARAM is a String like its siblings and is passed to Set without parsing,
        ''' so any structure inside the text is not checked here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAM")>
        Public Property ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEQMODE completes the suffix set used by this group: VALUE, the numbered values,
        ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_CHKIDINTERNCOM_VALUEQMODE")>
        Public Property ADRS_CHKIDINTERNCOM_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_CHKIDINTERNCOM_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRS_COPYTORELA group repeats the naming of ADRS_CHKIDINTERNCOM. Its VALUE property
        ''' is displayed as ADRS_COPYTORELA_DESC, and the bare group name belongs to its VALUEDB
        ''' property.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_DESC")>
        Public Property ADRS_COPYTORELA_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' ADRS_COPYTORELA has only VALUE1 to VALUE8. Being single digits, they appear in the same
        ''' order as text and as numbers.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE1")>
        Public Property ADRS_COPYTORELA_VALUE1 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE2")>
        Public Property ADRS_COPYTORELA_VALUE2 As String
            Get
                ' Every COPYTORELA accessor reaches the same FRMOST02View instance as the
                ' ADRS_CHKIDINTERNCOM ones, so both groups share one container per row.
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE3")>
        Public Property ADRS_COPYTORELA_VALUE3 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE4")>
        Public Property ADRS_COPYTORELA_VALUE4 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE5 in this group is a different column from ADRS_CHKIDINTERNCOM_VALUE5. The group
        ''' prefix in the column name is what keeps them apart.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE5")>
        Public Property ADRS_COPYTORELA_VALUE5 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE6")>
        Public Property ADRS_COPYTORELA_VALUE6 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE6Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE6Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE7")>
        Public Property ADRS_COPYTORELA_VALUE7 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE7Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE7Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE8 is the last numbered COPYTORELA property; the group's unnumbered suffixes follow.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUE8")>
        Public Property ADRS_COPYTORELA_VALUE8 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE8Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUE8Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' As in the previous group, the display name ADRS_COPYTORELA without suffix is attached to
        ''' VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA")>
        Public Property ADRS_COPYTORELA_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEFIC here uses its property name as display name, matching the previous group's
        ''' VALUEFIC entry.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUEFIC")>
        Public Property ADRS_COPYTORELA_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUEINFOCONDPARAM")>
        Public Property ADRS_COPYTORELA_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEQMODE ends the COPYTORELA group with the same suffix set as ADRS_CHKIDINTERNCOM.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_COPYTORELA_VALUEQMODE")>
        Public Property ADRS_COPYTORELA_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_COPYTORELA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' ADRS_EMAIL declares no numbered values. It has VALUE, displayed as ADRS_EMAIL_DESC,
        ''' followed by VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_EMAIL_DESC")>
        Public Property ADRS_EMAIL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' A descriptor lookup for ADRS_EMAIL returns this VALUEDB property, while ADRS_EMAIL_DESC
        ''' returns ADRS_EMAIL_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_EMAIL")>
        Public Property ADRS_EMAIL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Email values pass through as plain strings. No address format is checked in this getter
        ''' or setter.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_EMAIL_VALUEFIC")>
        Public Property ADRS_EMAIL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_EMAIL_VALUEINFOCONDPARAM")>
        Public Property ADRS_EMAIL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEQMODE closes the ADRS_EMAIL group.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_EMAIL_VALUEQMODE")>
        Public Property ADRS_EMAIL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_EMAIL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' ADRS_GROUPRELA begins with VALUE, displayed as ADRS_GROUPRELA_DESC, and then has
        ''' numbered properties VALUE1 to VALUE4.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_GROUPRELA_DESC")>
        Public Property ADRS_GROUPRELA_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_GROUPRELA_VALUE1")>
        Public Property ADRS_GROUPRELA_VALUE1 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Like the other single-digit series, VALUE1 to VALUE4 of this group appear in numeric
        ''' order.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_GROUPRELA_VALUE2")>
        Public Property ADRS_GROUPRELA_VALUE2 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRS_GROUPRELA_VALUE3")>
        Public Property ADRS_GROUPRELA_VALUE3 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE4 is the last ADRS_GROUPRELA property declared in this part. No VALUEDB, VALUEFIC,
        ''' VALUEINFOCONDPARAM or VALUEQMODE accessor follows it here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_GROUPRELA_VALUE4")>
        Public Property ADRS_GROUPRELA_VALUE4 As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' This final setter follows the same path as all the others: resolve the column
                ' through the container and pass it with value to Set(Of String).
                Me.[Set](Of String)(CType(DirectCast(CObj(Me._container), FRMOST02View).ADRS_GROUPRELA_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
    End Class
End Class
End Namespace

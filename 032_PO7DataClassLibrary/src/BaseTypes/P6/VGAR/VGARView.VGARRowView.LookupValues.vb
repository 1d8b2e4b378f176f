' Exposes one row of a VGARView as String properties, each reading or writing one column owned by
' the enclosing view instead of storing a value on the row. Every accessor finds its column the
' same way: it casts the row's _container to VGARView, takes the matching ...Column member,
' converts it to ModelColumn(Of String) and passes it to the inherited generic [Get] or [Set]. A
' row must therefore be attached to a VGARView before any property here is touched. Properties
' come in families that share a prefix, with suffixes such as VALUEDB, VALUEFIC,
' VALUEINFOCONDPARAM and VALUEQMODE, and each DisplayName attribute sets the label that
' descriptor-based tools show.
Imports PO7DataClassLibrary.BaseTypes.P6.SSZTEXT
Imports PO7DataClassLibrary.BaseTypes.P6.VGART
Imports ObroFen.Basics
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Scripting
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.VGAR
Partial Public Class VGARView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class VGARRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' FOBR_VALUEDB is shown under the bare label FOBR rather than its own name, like the other
        ''' VALUEDB properties here; TypeDescriptor-based UI sees that label, while reflection and
        ''' name-based binding still use FOBR_VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("FOBR")> _
        Public Property FOBR_VALUEDB() As String
            Get
                ' DirectCast requires _container to be a VGARView at run time, or it throws
                ' InvalidCastException; if _container is Nothing the cast yields Nothing, and
                ' reading FOBR_VALUEDBColumn then throws NullReferenceException before [Get] runs.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The setter passes value on untouched, so trimming, null handling, change
                ' tracking and validation, if any, are left to the inherited [Set]; a Nothing
                ' assigned here reaches it as Nothing.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the VALUEDB member above, this property's DisplayName equals its own name, so
        ''' descriptor-based UI and name-based code show the same text.
        ''' </summary>
        <System.ComponentModel.DisplayName("FOBR_VALUEFIC")> _
        Public Property FOBR_VALUEFIC() As String
            Get
                ' The column is looked up again on each call and not cached on the row, so if the
                ' view ever replaces the object behind FOBR_VALUEFICColumn, later reads use the
                ' replacement.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' CType lets this compile whatever static type the view declares for the column,
                ' provided a conversion to ModelColumn(Of String) exists; a column object that
                ' cannot convert fails here at run time.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Like every property in this file it is typed String, so callers receive the column
        ''' content as text; any parsing of it into other types happens outside this file.
        ''' </summary>
        <System.ComponentModel.DisplayName("FOBR_VALUEINFOCONDPARAM")> _
        Public Property FOBR_VALUEINFOCONDPARAM() As String
            Get
                ' Getter and setter both name FOBR_VALUEINFOCONDPARAMColumn, so reads and writes
                ' through this property address the same column; keep both accessors pointing at
                ' one column when editing.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The QMODE member of each family follows the same read and write path as its siblings;
        ''' only the column it names differs.
        ''' </summary>
        <System.ComponentModel.DisplayName("FOBR_VALUEQMODE")> _
        Public Property FOBR_VALUEQMODE() As String
            Get
                ' Trace of a read: row.FOBR_VALUEQMODE casts _container to VGARView, fetches
                ' FOBR_VALUEQMODEColumn, converts it to ModelColumn(Of String), then returns
                ' whatever [Get](Of String) yields for that column on this row.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).FOBR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The plain _VALUE member of a family carries a DisplayName ending in _DESC, so a
        ''' descriptor-built grid labels this property GRAFIKPRALGO_DESC, while the VALUEDB member
        ''' below takes the bare GRAFIKPRALGO label.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRAFIKPRALGO_DESC")> _
        Public Property GRAFIKPRALGO_VALUE() As String
            Get
                ' The type argument on [Get] has to agree with the ModelColumn(Of String) it is
                ' handed; changing this property's type means changing the return type, the type
                ' argument and the cast target together.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' A write here goes to GRAFIKPRALGO_VALUEColumn only; this code does not copy the
                ' value into the VALUEDB column or any other sibling of the family.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The bare family label GRAFIKPRALGO belongs to this VALUEDB property, not to
        ''' GRAFIKPRALGO_VALUE, so anything that matches properties by display label lands here.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRAFIKPRALGO")> _
        Public Property GRAFIKPRALGO_VALUEDB() As String
            Get
                ' Reads the column the view exposes as GRAFIKPRALGO_VALUEDBColumn; each property
                ' name plus the Column suffix must exist as a member on VGARView for this file to
                ' compile.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' As with every setter here, the assignment is delegated whole to [Set]; the row
                ' keeps no copy of its own, so later reads are answered by [Get] again.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Display label and property name coincide here, which holds for the FIC members of every
        ''' family in this file.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRAFIKPRALGO_VALUEFIC")> _
        Public Property GRAFIKPRALGO_VALUEFIC() As String
            Get
                ' Resolved through the same container cast as the rest, so a row detached from its
                ' VGARView fails on this read exactly as on any other.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The INFOCONDPARAM member is a plain String column like the rest; nothing in this file
        ''' interprets or validates its content.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRAFIKPRALGO_VALUEINFOCONDPARAM")> _
        Public Property GRAFIKPRALGO_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writing passes the new text to [Set] against
                ' GRAFIKPRALGO_VALUEINFOCONDPARAMColumn and returns nothing; errors raised inside
                ' [Set] propagate unchanged to the caller.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the GRAFIKPRALGO family; its members are its _VALUE, VALUEDB, VALUEFIC,
        ''' VALUEINFOCONDPARAM and VALUEQMODE properties, each over its own column.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRAFIKPRALGO_VALUEQMODE")> _
        Public Property GRAFIKPRALGO_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).GRAFIKPRALGO_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' LANDSL is the first family here with numbered members; LANDSL_VALUE, LANDSL_VALUE1 and
        ''' LANDSL_VALUE2 are separate properties on separate columns, so writing one does not
        ''' change the others through this code.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_DESC")> _
        Public Property LANDSL_VALUE() As String
            Get
                ' Shown as LANDSL_DESC, following the _VALUE to _DESC labelling used for every
                ' unnumbered _VALUE member in this file.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Numbered members keep a DisplayName equal to the property name, unlike the unnumbered
        ''' LANDSL_VALUE, which is shown as LANDSL_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUE1")> _
        Public Property LANDSL_VALUE1() As String
            Get
                ' Example: on a row whose container is a VGARView, row.LANDSL_VALUE1 resolves
                ' LANDSL_VALUE1Column and row.LANDSL_VALUE2 resolves LANDSL_VALUE2Column; a
                ' property and its column differ only by the Column suffix.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Second numbered LANDSL member; it mirrors LANDSL_VALUE1 except for the column it
        ''' targets.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUE2")> _
        Public Property LANDSL_VALUE2() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as LANDSL, taking the family's bare label as the other VALUEDB members do.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL")> _
        Public Property LANDSL_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Assigning here changes only LANDSL_VALUEDBColumn's value for this row;
                ' LANDSL_VALUE and the numbered members are not updated by this code.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LANDSL_VALUEFIC")> _
        Public Property LANDSL_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Reached through the container cast like its siblings; the attribute, property and column
        ''' names all carry the same LANDSL_VALUEINFOCONDPARAM stem.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUEINFOCONDPARAM")> _
        Public Property LANDSL_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the LANDSL family, whose shape adds the numbered members to the five-member
        ''' pattern seen for GRAFIKPRALGO.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUEQMODE")> _
        Public Property LANDSL_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).LANDSL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PAERZGRU has the largest family here: _VALUE plus _VALUE1 through _VALUE8, then VALUEDB,
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, each bound to its own column of the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_DESC")> _
        Public Property PAERZGRU_VALUE() As String
            Get
                ' Labelled PAERZGRU_DESC for display while the property name stays PAERZGRU_VALUE;
                ' code that binds by name must use the latter.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Numbered members run in order from PAERZGRU_VALUE1; each is independent, so filling one
        ''' leaves the others as [Get] reports them.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE1")> _
        Public Property PAERZGRU_VALUE1() As String
            Get
                ' Reads PAERZGRU_VALUE1Column; adding another numbered member means adding both a
                ' property here and a matching Column member on VGARView.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PAERZGRU_VALUE2")> _
        Public Property PAERZGRU_VALUE2() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Third numbered member, identical in shape to the first two apart from
        ''' PAERZGRU_VALUE3Column.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE3")> _
        Public Property PAERZGRU_VALUE3() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The numbered members share no logic beyond the common accessor path; there is no indexer
        ''' in this file that reaches them by number.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE4")> _
        Public Property PAERZGRU_VALUE4() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PAERZGRU_VALUE5 is reached only through its own property name; code that needs members 1
        ''' to 8 by position must name each one.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE5")> _
        Public Property PAERZGRU_VALUE5() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Sixth numbered member; like the rest it keeps its DisplayName equal to its property
        ''' name.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE6")> _
        Public Property PAERZGRU_VALUE6() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE6Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE6Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Seventh numbered member, bound to PAERZGRU_VALUE7Column.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE7")> _
        Public Property PAERZGRU_VALUE7() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE7Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE7Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last numbered member of the PAERZGRU family.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUE8")> _
        Public Property PAERZGRU_VALUE8() As String
            Get
                ' Fails with the same InvalidCastException or NullReferenceException as the other
                ' getters when _container is not a VGARView.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE8Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUE8Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as PAERZGRU, the family's bare label, so a descriptor-built grid shows it
        ''' beside PAERZGRU_DESC for the _VALUE member.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU")> _
        Public Property PAERZGRU_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' FIC member of PAERZGRU; display label and property name match.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUEFIC")> _
        Public Property PAERZGRU_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Each write is forwarded directly to [Set] on PAERZGRU_VALUEINFOCONDPARAMColumn; any
        ''' conversion of the text happens there or later.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUEINFOCONDPARAM")> _
        Public Property PAERZGRU_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the PAERZGRU family.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAERZGRU_VALUEQMODE")> _
        Public Property PAERZGRU_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAERZGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PAVISBLATT follows the five-member pattern with no numbered members; its _VALUE is
        ''' labelled PAVISBLATT_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISBLATT_DESC")> _
        Public Property PAVISBLATT_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Bare label PAVISBLATT goes to this VALUEDB member.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISBLATT")> _
        Public Property PAVISBLATT_VALUEDB() As String
            Get
                ' Uses the same cast, column lookup and [Get](Of String) call as every other
                ' getter; only the column member name differs.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PAVISBLATT_VALUEFIC")> _
        Public Property PAVISBLATT_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' INFOCONDPARAM member of PAVISBLATT, stored and returned as text.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISBLATT_VALUEINFOCONDPARAM")> _
        Public Property PAVISBLATT_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the PAVISBLATT family.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISBLATT_VALUEQMODE")> _
        Public Property PAVISBLATT_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISBLATT_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PAVISVGART adds three numbered members, PAVISVGART_VALUE1 to PAVISVGART_VALUE3, between
        ''' its _VALUE and VALUEDB properties; the _VALUE member is shown as PAVISVGART_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART_DESC")> _
        Public Property PAVISVGART_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' First numbered PAVISVGART member; the display label equals the property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART_VALUE1")> _
        Public Property PAVISVGART_VALUE1() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Second numbered member, bound to PAVISVGART_VALUE2Column.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART_VALUE2")> _
        Public Property PAVISVGART_VALUE2() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Third numbered member; it ends the numbered run for this family.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART_VALUE3")> _
        Public Property PAVISVGART_VALUE3() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as PAVISVGART, the family's bare label.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART")> _
        Public Property PAVISVGART_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes only PAVISVGART_VALUEDBColumn; the _VALUE and numbered members are not
                ' touched by this code.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PAVISVGART_VALUEFIC")> _
        Public Property PAVISVGART_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' INFOCONDPARAM member of PAVISVGART, handled as plain text like its siblings.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART_VALUEINFOCONDPARAM")> _
        Public Property PAVISVGART_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the PAVISVGART family.
        ''' </summary>
        <System.ComponentModel.DisplayName("PAVISVGART_VALUEQMODE")> _
        Public Property PAVISVGART_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PAVISVGART_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The identifier contains Ü; Visual Basic accepts Unicode letters in names, so the
        ''' VGARView member PRÜFALGO_VALUEColumn must use the same character, and callers must type
        ''' it exactly.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRÜFALGO_DESC")> _
        Public Property PRÜFALGO_VALUE() As String
            Get
                ' Same accessor path as the rest; only the column name, with its non-ASCII letter,
                ' differs.
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Bare label PRÜFALGO goes to this VALUEDB member, matching the labelling of the other
        ''' families.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRÜFALGO")> _
        Public Property PRÜFALGO_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PRÜFALGO_VALUEFIC")> _
        Public Property PRÜFALGO_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' INFOCONDPARAM member of PRÜFALGO.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRÜFALGO_VALUEINFOCONDPARAM")> _
        Public Property PRÜFALGO_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the PRÜFALGO family.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRÜFALGO_VALUEQMODE")> _
        Public Property PRÜFALGO_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).PRÜFALGO_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' REZIGRU follows the five-member pattern; its _VALUE member is labelled REZIGRU_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("REZIGRU_DESC")> _
        Public Property REZIGRU_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as REZIGRU, the family's bare label.
        ''' </summary>
        <System.ComponentModel.DisplayName("REZIGRU")> _
        Public Property REZIGRU_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REZIGRU_VALUEFIC")> _
        Public Property REZIGRU_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' INFOCONDPARAM member of REZIGRU; its setter, like the others, passes value straight to
        ''' [Set].
        ''' </summary>
        <System.ComponentModel.DisplayName("REZIGRU_VALUEINFOCONDPARAM")> _
        Public Property REZIGRU_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the REZIGRU family.
        ''' </summary>
        <System.ComponentModel.DisplayName("REZIGRU_VALUEQMODE")> _
        Public Property REZIGRU_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).REZIGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STAASWGRU follows the five-member pattern; its _VALUE member is labelled STAASWGRU_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("STAASWGRU_DESC")> _
        Public Property STAASWGRU_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as STAASWGRU, the family's bare label.
        ''' </summary>
        <System.ComponentModel.DisplayName("STAASWGRU")> _
        Public Property STAASWGRU_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("STAASWGRU_VALUEFIC")> _
        Public Property STAASWGRU_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' INFOCONDPARAM member of STAASWGRU.
        ''' </summary>
        <System.ComponentModel.DisplayName("STAASWGRU_VALUEINFOCONDPARAM")> _
        Public Property STAASWGRU_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the STAASWGRU family.
        ''' </summary>
        <System.ComponentModel.DisplayName("STAASWGRU_VALUEQMODE")> _
        Public Property STAASWGRU_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).STAASWGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' TAXERM is the last family in this file; its _VALUE member is labelled TAXERM_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("TAXERM_DESC")> _
        Public Property TAXERM_VALUE() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as TAXERM, the family's bare label.
        ''' </summary>
        <System.ComponentModel.DisplayName("TAXERM")> _
        Public Property TAXERM_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' FIC member of TAXERM; display label and property name match.
        ''' </summary>
        <System.ComponentModel.DisplayName("TAXERM_VALUEFIC")> _
        Public Property TAXERM_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last property in the file; it reads and writes TAXERM_VALUEINFOCONDPARAMColumn through
        ''' the same container cast and [Get]/[Set] pair as every other member.
        ''' </summary>
        <System.ComponentModel.DisplayName("TAXERM_VALUEINFOCONDPARAM")> _
        Public Property TAXERM_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' As elsewhere, a write fails before [Set] is reached if _container is not a
                ' VGARView.
                [Set](Of String)(CType(DirectCast(Me._container, VGARView).TAXERM_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

    End Class
End Class
End Namespace

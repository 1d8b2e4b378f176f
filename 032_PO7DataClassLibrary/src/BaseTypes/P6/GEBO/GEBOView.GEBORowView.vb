' Exposes one row of a GEBOView as String properties that hold no state of their own; each
' forwards to the Get(Of String) and Set(Of String) methods inherited from ModelRowView. It passes
' the matching column object read from the owning view in _container. A value flows from the
' caller through the property, through a cast of _container to GEBOView that fetches the column,
' and into the base-class storage keyed by that column. Properties come in groups per field
' prefix, and the DisplayName attributes from System.ComponentModel give TypeDescriptor-based
' consumers such as property grids the label for each one.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.GEBO
Partial Public Class GEBOView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class GEBORowView
        Inherits ModelRowView

#Region "properties"

#Region "Fields"
        ''' <summary>
        ''' The labelling rule of each group starts here: the plain _VALUE property is labelled with
        ''' the prefix plus "_DESC", while the bare prefix "BEREICHSTR" goes to BEREICHSTR_VALUEDB
        ''' below. A grid or binding UI that shows display names will therefore list this property
        ''' as BEREICHSTR_DESC, not BEREICHSTR_VALUE. Editing these strings changes only what
        ''' TypeDescriptor reports, not the property name used in code.
        ''' </summary>
        <DisplayName("BEREICHSTR_DESC")>
        Public Property BEREICHSTR_VALUE As String
            Get
                ' _container is cast to GEBOView on every read to reach the typed column
                ' properties. CType throws InvalidCastException if the row sits in a view of
                ' another type. If _container is Nothing, the cast yields Nothing and the member
                ' access throws NullReferenceException. Nothing is cached, so the column always
                ' comes from the view _container refers to at that moment.
                Return Me.[Get](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEColumn)
            End Get
            Set(value As String)
                ' The setter passes the same column object the getter reads, so a write and a
                ' later read of this property meet in one column. The String type argument matches
                ' the property type. Changing the column's type means changing the property type
                ' and both type arguments together.
                Me.[Set](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' BEREICHSTR_VALUEDB uses its own column, BEREICHSTR_VALUEDBColumn, separate from the one
        ''' behind BEREICHSTR_VALUE. Nothing in this class copies values between them, so setting
        ''' one leaves the other unchanged.
        ''' </summary>
        <DisplayName("BEREICHSTR")>
        Public Property BEREICHSTR_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The FIC, INFOCONDPARAM and QMODE members of a group carry a DisplayName equal to their
        ''' own property name. Only the _VALUE and _VALUEDB members are relabelled.
        ''' </summary>
        <DisplayName("BEREICHSTR_VALUEFIC")>
        Public Property BEREICHSTR_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("BEREICHSTR_VALUEINFOCONDPARAM")>
        Public Property BEREICHSTR_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("BEREICHSTR_VALUEQMODE")>
        Public Property BEREICHSTR_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BEREICHSTR_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' ABRCDEL repeats the five-member layout: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM,
        ''' VALUEQMODE. To add a prefix, copy such a block and make sure GEBOView exposes all five
        ''' matching ...Column properties. The column names are bound at compile time, so a missing
        ''' or misspelled one is a build error, not a runtime failure.
        ''' </summary>
        <DisplayName("ABRCDEL_DESC")>
        Public Property ABRCDEL_VALUE As String
            Get
                ' The getter hands back whatever Get(Of String) returns for the column, with no
                ' trimming, defaulting or conversion here. Any Nothing or empty value a caller
                ' sees comes straight from the base class.
                Return Me.[Get](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("ABRCDEL")>
        Public Property ABRCDEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("ABRCDEL_VALUEFIC")>
        Public Property ABRCDEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("ABRCDEL_VALUEINFOCONDPARAM")>
        Public Property ABRCDEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("ABRCDEL_VALUEQMODE")>
        Public Property ABRCDEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ABRCDEL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Each accessor names its column twice, once in Get and once in Set. When copying a block
        ''' for a new prefix, both must point to the same column. Otherwise a property would read
        ''' one column and write another, and the mismatch would compile without complaint.
        ''' </summary>
        <DisplayName("BETRCDEL_DESC")>
        Public Property BETRCDEL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("BETRCDEL")>
        Public Property BETRCDEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("BETRCDEL_VALUEFIC")>
        Public Property BETRCDEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("BETRCDEL_VALUEINFOCONDPARAM")>
        Public Property BETRCDEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("BETRCDEL_VALUEQMODE")>
        Public Property BETRCDEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).BETRCDEL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The setters do no validation, so any string the caller passes, including Nothing, goes
        ''' straight to Set(Of String). Whatever checks apply happen only inside the base class.
        ''' </summary>
        <DisplayName("FAKTEL_DESC")>
        Public Property FAKTEL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).FAKTEL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).FAKTEL_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("FAKTEL")>
        Public Property FAKTEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).FAKTEL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).FAKTEL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("FAKTEL_VALUEFIC")>
        Public Property FAKTEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).FAKTEL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).FAKTEL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("FAKTEL_VALUEINFOCONDPARAM")>
        Public Property FAKTEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).FAKTEL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).FAKTEL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("FAKTEL_VALUEQMODE")>
        Public Property FAKTEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).FAKTEL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).FAKTEL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' ICDEL follows the same five-member layout and labelling rule: ICDEL_VALUE shows as
        ''' "ICDEL_DESC" and ICDEL_VALUEDB as "ICDEL".
        ''' </summary>
        <DisplayName("ICDEL_DESC")>
        Public Property ICDEL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ICDEL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ICDEL_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Because ICDEL_VALUEDB carries the bare label "ICDEL", code or UI that looks a property
        ''' up by display name rather than by property name lands here, not on ICDEL_VALUE.
        ''' </summary>
        <DisplayName("ICDEL")>
        Public Property ICDEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ICDEL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ICDEL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("ICDEL_VALUEFIC")>
        Public Property ICDEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ICDEL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ICDEL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("ICDEL_VALUEINFOCONDPARAM")>
        Public Property ICDEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ICDEL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ICDEL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("ICDEL_VALUEQMODE")>
        Public Property ICDEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).ICDEL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).ICDEL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' SECIDEL keeps the five-member layout; its columns are separate SECIDEL_...Column
        ''' properties on GEBOView, one per member.
        ''' </summary>
        <DisplayName("SECIDEL_DESC")>
        Public Property SECIDEL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).SECIDEL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).SECIDEL_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("SECIDEL")>
        Public Property SECIDEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).SECIDEL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).SECIDEL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("SECIDEL_VALUEFIC")>
        Public Property SECIDEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).SECIDEL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).SECIDEL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("SECIDEL_VALUEINFOCONDPARAM")>
        Public Property SECIDEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).SECIDEL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).SECIDEL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("SECIDEL_VALUEQMODE")>
        Public Property SECIDEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).SECIDEL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).SECIDEL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' TAXANLEL keeps the same five-member layout, with TAXANLEL_VALUE labelled "TAXANLEL_DESC"
        ''' and TAXANLEL_VALUEDB labelled "TAXANLEL".
        ''' </summary>
        <DisplayName("TAXANLEL_DESC")>
        Public Property TAXANLEL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("TAXANLEL")>
        Public Property TAXANLEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("TAXANLEL_VALUEFIC")>
        Public Property TAXANLEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("TAXANLEL_VALUEINFOCONDPARAM")>
        Public Property TAXANLEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("TAXANLEL_VALUEQMODE")>
        Public Property TAXANLEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).TAXANLEL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The WÄHREL identifiers and labels contain the non-ASCII letter Ä, which VB allows in
        ''' names. The file must stay in an encoding that keeps it, because each reference such as
        ''' WÄHREL_VALUEColumn must match the GEBOView member character for character.
        ''' </summary>
        <DisplayName("WÄHREL_DESC")>
        Public Property WÄHREL_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).WÄHREL_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).WÄHREL_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("WÄHREL")>
        Public Property WÄHREL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).WÄHREL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).WÄHREL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("WÄHREL_VALUEFIC")>
        Public Property WÄHREL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).WÄHREL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).WÄHREL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("WÄHREL_VALUEINFOCONDPARAM")>
        Public Property WÄHREL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).WÄHREL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).WÄHREL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("WÄHREL_VALUEQMODE")>
        Public Property WÄHREL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).WÄHREL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).WÄHREL_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display names are plain string literals that the compiler does not check against the
        ''' property names. Renaming GEBOVGARTSTR_VALUE or its siblings therefore leaves their
        ''' labels as they are unless the attribute strings are edited too.
        ''' </summary>
        <DisplayName("GEBOVGARTSTR_DESC")>
        Public Property GEBOVGARTSTR_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("GEBOVGARTSTR")>
        Public Property GEBOVGARTSTR_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("GEBOVGARTSTR_VALUEFIC")>
        Public Property GEBOVGARTSTR_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("GEBOVGARTSTR_VALUEINFOCONDPARAM")>
        Public Property GEBOVGARTSTR_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("GEBOVGARTSTR_VALUEQMODE")>
        Public Property GEBOVGARTSTR_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEBOVGARTSTR_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The GEMID group has six members instead of five: it adds GEMID_VALUE1 between
        ''' GEMID_VALUE and GEMID_VALUEDB. The labelling rule stays the same, with "_DESC" on
        ''' GEMID_VALUE and the bare "GEMID" on GEMID_VALUEDB.
        ''' </summary>
        <DisplayName("GEMID_DESC")>
        Public Property GEMID_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEMID_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEMID_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' GEMID_VALUE1 is labelled with its own name, like the FIC, INFOCONDPARAM and QMODE
        ''' members. It reads and writes its own column, GEMID_VALUE1Column, independent of
        ''' GEMID_VALUE.
        ''' </summary>
        <DisplayName("GEMID_VALUE1")>
        Public Property GEMID_VALUE1 As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEMID_VALUE1Column)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEMID_VALUE1Column, value)
            End Set
        End Property
        <DisplayName("GEMID")>
        Public Property GEMID_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEMID_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEMID_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("GEMID_VALUEFIC")>
        Public Property GEMID_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEMID_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEMID_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("GEMID_VALUEINFOCONDPARAM")>
        Public Property GEMID_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEMID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEMID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("GEMID_VALUEQMODE")>
        Public Property GEMID_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).GEMID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).GEMID_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' HGRU is the last prefix with the five-member layout; from here on only LANDSLSTR
        ''' follows, with a different set of members.
        ''' </summary>
        <DisplayName("HGRU_DESC")>
        Public Property HGRU_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).HGRU_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).HGRU_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("HGRU")>
        Public Property HGRU_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).HGRU_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).HGRU_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("HGRU_VALUEFIC")>
        Public Property HGRU_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).HGRU_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).HGRU_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("HGRU_VALUEINFOCONDPARAM")>
        Public Property HGRU_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).HGRU_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).HGRU_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("HGRU_VALUEQMODE")>
        Public Property HGRU_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).HGRU_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).HGRU_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' LANDSLSTR has four members: VALUE, VALUE1, VALUE2 and VALUEDB. There are no VALUEFIC,
        ''' VALUEINFOCONDPARAM or VALUEQMODE properties for this prefix, so code written against the
        ''' usual five-member layout cannot reach those through this row view.
        ''' </summary>
        <DisplayName("LANDSLSTR_DESC")>
        Public Property LANDSLSTR_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' LANDSLSTR_VALUE1 and LANDSLSTR_VALUE2 each map to their own column and carry their own
        ''' name as label, as GEMID_VALUE1 does.
        ''' </summary>
        <DisplayName("LANDSLSTR_VALUE1")>
        Public Property LANDSLSTR_VALUE1 As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUE1Column)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUE1Column, value)
            End Set
        End Property
        <DisplayName("LANDSLSTR_VALUE2")>
        Public Property LANDSLSTR_VALUE2 As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUE2Column)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUE2Column, value)
            End Set
        End Property
        ''' <summary>
        ''' LANDSLSTR_VALUEDB ends the class and keeps the rule that the _VALUEDB member of a group
        ''' is labelled with the bare prefix, here "LANDSLSTR".
        ''' </summary>
        <DisplayName("LANDSLSTR")>
        Public Property LANDSLSTR_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, GEBOView).LANDSLSTR_VALUEDBColumn, value)
            End Set
        End Property


#End Region 'Fields

#End Region 'properties

    End Class


End Class
End Namespace

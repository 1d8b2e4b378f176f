' Exposes one row of BV_RT_FABASMANBERView as String properties, so binding or grid code can read
' and write its cells by name. No property holds a value of its own. Each getter casts the
' inherited _container to BV_RT_FABASMANBERView, takes the matching column member from that view,
' casts it to Data.Generic.ModelColumn(Of String) and passes it to the inherited [Get]. Each
' setter does the same with [Set] and the incoming Value. The row therefore needs its owning view
' in _container before any property is used. From RT_LZBASSTGBER on, each prefix carries VALUE,
' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB members.
Imports System
Imports System.ComponentModel
Imports System.Collections
Imports System.Data.SqlClient

Imports ObroFen
Imports PO7DataClassLibrary.PatData


Namespace BaseTypes.P6.AKTE
Partial Public Class BV_RT_FABASMANBERView
    Inherits Data.Specialized.ModelView

    Partial Public Class BV_RT_FABASMANBERRowView
        Inherits Data.ModelRowView

#Region "Properties (generated)"

        ''' <summary>
        ''' DisplayNameAttribute from System.ComponentModel is the caption that TypeDescriptor-based
        ''' consumers, such as grids and property grids, show for this property. Here the caption
        ''' equals the property name, so renaming the property without editing the attribute changes
        ''' the code name but leaves the caption as it was.
        ''' </summary>
        <DisplayName("RT_LZBASMANBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZBASMANBER_VALUEINFOCONDPARAM As String
            Get
                ' Reads through the base class. _container is cast to the concrete view to reach
                ' its typed column member, and that column is handed over as ModelColumn(Of
                ' String), so [Get](Of String) returns a String with no further conversion. If
                ' _container holds another view type, CType throws InvalidCastException. If it is
                ' Nothing, the member access throws NullReferenceException.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                ' Get and Set are Visual Basic keywords, so the base methods are called by their
                ' bracketed, escaped names. The setter targets the same column member as the
                ' getter, which keeps a write followed by a read on one cell.
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' The caption drops the _VALUEDB suffix, so a bound grid shows RT_LZBASMANBER for this
        ''' property. Code that finds properties by PropertyDescriptor.DisplayName must use that
        ''' caption rather than the property name.
        ''' </summary>
        <DisplayName("RT_LZBASMANBER")>
        Public Property RT_LZBASMANBER_VALUEDB As String
            Get
                ' Nothing is cached in the row: every call casts the container again and fetches
                ' the column again. The result is whatever the base [Get] yields at that moment
                ' for this column.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                ' The getter and the setter each name their column separately. When editing, keep
                ' both on RT_LZBASMANBER_VALUEDBColumn, or reads and writes will land on different
                ' cells of the row.
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Here caption and name differ: RT_LZBASSTGBER_VALUE is shown as RT_LZBASSTGBER_DESC. In
        ''' each later group the VALUE property takes the _DESC caption and VALUEDB the bare prefix,
        ''' while VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are shown under their own names.
        ''' </summary>
        <DisplayName("RT_LZBASSTGBER_DESC")>
        Public Property RT_LZBASSTGBER_VALUE As String
            Get
                ' The column member name is the property name with Column appended, a pairing that
                ' each property in this file keeps. A new property therefore needs a matching
                ' column member on BV_RT_FABASMANBERView, or this line does not compile.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                ' The setter does no check of its own, so an empty string or Nothing reaches [Set]
                ' exactly as the caller passed it.
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASSTGBER_VALUEFIC")>
        Public Property RT_LZBASSTGBER_VALUEFIC As String
            Get
                ' The outer CType fixes the type argument that [Get](Of String) expects. If the
                ' view's column object is not a ModelColumn(Of String), the cast fails at run time
                ' with InvalidCastException rather than at compile time.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASSTGBER_VALUEQMODE")>
        Public Property RT_LZBASSTGBER_VALUEQMODE As String
            Get
                ' The getter applies no default and no conversion, so a Nothing returned by [Get]
                ' passes straight to the caller. Callers that concatenate or compare the value
                ' should expect Nothing as well as empty text.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASSTGBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZBASSTGBER_VALUEINFOCONDPARAM As String
            Get
                ' Same access path as RT_LZBASMANBER_VALUEINFOCONDPARAM, only pointed at this
                ' group's column. The two properties read different cells even though their
                ' suffixes match.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Caption RT_LZBASSTGBER hides the _VALUEDB suffix. A grid showing both this property and
        ''' RT_LZBASSTGBER_VALUE therefore labels them RT_LZBASSTGBER and RT_LZBASSTGBER_DESC.
        ''' </summary>
        <DisplayName("RT_LZBASSTGBER")>
        Public Property RT_LZBASSTGBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                ' Writes go to RT_LZBASSTGBER_VALUEDBColumn, not to the VALUE column that carries
                ' the _DESC caption. Setting one of the two leaves the other unchanged at this
                ' level.
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASSTGBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Worked example of the caption rule for this group: RT_LZBASDATBER_VALUE shows
        ''' RT_LZBASDATBER_DESC, RT_LZBASDATBER_VALUEDB shows RT_LZBASDATBER, and
        ''' RT_LZBASDATBER_VALUEQMODE shows its own name.
        ''' </summary>
        <DisplayName("RT_LZBASDATBER_DESC")>
        Public Property RT_LZBASDATBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                ' Both casts run on every assignment as well as every read. A setter call on a row
                ' whose _container is not BV_RT_FABASMANBERView fails before [Set] is reached, so
                ' no partial write happens here.
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASDATBER_VALUEFIC")>
        Public Property RT_LZBASDATBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASDATBER_VALUEQMODE")>
        Public Property RT_LZBASDATBER_VALUEQMODE As String
            Get
                ' Reads the QMODE cell of the RT_LZBASDATBER group. Its caption equals its name,
                ' so renaming it needs the attribute changed too for grid headers to follow.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASDATBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZBASDATBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZBASDATBER")>
        Public Property RT_LZBASDATBER_VALUEDB As String
            Get
                ' Caption RT_LZBASDATBER, without the suffix, follows the VALUEDB rule. Keep the
                ' bare prefix if this property is renamed, so existing caption lookups still
                ' match.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASDATBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Start of the RT_LZENDMANBER group, with the same five-member layout. The VALUE property
        ''' again carries the _DESC caption.
        ''' </summary>
        <DisplayName("RT_LZENDMANBER_DESC")>
        Public Property RT_LZENDMANBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                ' Forwards Value unchanged. Any change tracking or notification for this cell can
                ' only come from the base [Set], because this setter only picks the column.
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDMANBER_VALUEFIC")>
        Public Property RT_LZENDMANBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDMANBER_VALUEQMODE")>
        Public Property RT_LZENDMANBER_VALUEQMODE As String
            Get
                ' The getter's container cast is the same expression as in every other property
                ' here. Changing the view class name therefore means editing each getter and
                ' setter, not one shared helper.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDMANBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZENDMANBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDMANBER")>
        Public Property RT_LZENDMANBER_VALUEDB As String
            Get
                ' Caption RT_LZENDMANBER, bare prefix. Do not confuse it with RT_LZENDEBER_VALUEDB
                ' further down, whose caption is RT_LZENDEBER and which reads a separate column.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDMANBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' RT_LZZTDIFBER group: VALUE shows as RT_LZZTDIFBER_DESC, VALUEDB as RT_LZZTDIFBER, and
        ''' the other three under their own names.
        ''' </summary>
        <DisplayName("RT_LZZTDIFBER_DESC")>
        Public Property RT_LZZTDIFBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTDIFBER_VALUEFIC")>
        Public Property RT_LZZTDIFBER_VALUEFIC As String
            Get
                ' Reads RT_LZZTDIFBER_VALUEFICColumn. Because the property type is String, a
                ' numeric or date cell would not fit here, so the column itself must be a
                ' ModelColumn(Of String).
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTDIFBER_VALUEQMODE")>
        Public Property RT_LZZTDIFBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTDIFBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZZTDIFBER_VALUEINFOCONDPARAM As String
            Get
                ' The INFOCONDPARAM members of the groups are independent cells. Setting this one
                ' changes nothing in RT_LZZTEINBER_VALUEINFOCONDPARAM or the other groups.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTDIFBER")>
        Public Property RT_LZZTDIFBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTDIFBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' RT_LZZTEINBER group, same layout and caption rule as the groups above it.
        ''' </summary>
        <DisplayName("RT_LZZTEINBER_DESC")>
        Public Property RT_LZZTEINBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTEINBER_VALUEFIC")>
        Public Property RT_LZZTEINBER_VALUEFIC As String
            Get
                ' Getter for the FIC cell. As in the other groups, the name and the DisplayName
                ' are identical.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTEINBER_VALUEQMODE")>
        Public Property RT_LZZTEINBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTEINBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZZTEINBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZZTEINBER")>
        Public Property RT_LZZTEINBER_VALUEDB As String
            Get
                ' Bare-prefix caption RT_LZZTEINBER. Together with RT_LZZTEINBER_VALUE, captioned
                ' RT_LZZTEINBER_DESC, it is one of the two relabelled members of this group.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZZTEINBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' RT_LZENDEBER group. Its VALUE member is captioned RT_LZENDEBER_DESC, and its VALUEDB
        ''' member further down is captioned RT_LZENDEBER.
        ''' </summary>
        <DisplayName("RT_LZENDEBER_DESC")>
        Public Property RT_LZENDEBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDEBER_VALUEFIC")>
        Public Property RT_LZENDEBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDEBER_VALUEQMODE")>
        Public Property RT_LZENDEBER_VALUEQMODE As String
            Get
                ' Reads the QMODE cell of the RT_LZENDEBER group. A Nothing from the base is
                ' passed through unchanged.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDEBER_VALUEINFOCONDPARAM")>
        Public Property RT_LZENDEBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_LZENDEBER")>
        Public Property RT_LZENDEBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_LZENDEBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' RT_ZHLUEBERBER group, same five-member layout. It is separate from RT_ZHLUEBERIDBER
        ''' below; the two differ only by the inner ID in the prefix, so check the column name when
        ''' editing either one.
        ''' </summary>
        <DisplayName("RT_ZHLUEBERBER_DESC")>
        Public Property RT_ZHLUEBERBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERBER_VALUEFIC")>
        Public Property RT_ZHLUEBERBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERBER_VALUEQMODE")>
        Public Property RT_ZHLUEBERBER_VALUEQMODE As String
            Get
                ' The getter points at RT_ZHLUEBERBER_VALUEQMODEColumn. Mistyping it as the
                ' ZHLUEBERIDBER column would still compile, so the prefix is the only guard here.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERBER_VALUEINFOCONDPARAM")>
        Public Property RT_ZHLUEBERBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERBER")>
        Public Property RT_ZHLUEBERBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' RT_ZHLUEBERIDBER group, also captioned by the rule: RT_ZHLUEBERIDBER_VALUE shows
        ''' RT_ZHLUEBERIDBER_DESC.
        ''' </summary>
        <DisplayName("RT_ZHLUEBERIDBER_DESC")>
        Public Property RT_ZHLUEBERIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERIDBER_VALUEFIC")>
        Public Property RT_ZHLUEBERIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERIDBER_VALUEQMODE")>
        Public Property RT_ZHLUEBERIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERIDBER_VALUEINFOCONDPARAM")>
        Public Property RT_ZHLUEBERIDBER_VALUEINFOCONDPARAM As String
            Get
                ' Reads the INFOCONDPARAM cell of the RT_ZHLUEBERIDBER group through the same
                ' cast-and-delegate path as every property above.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("RT_ZHLUEBERIDBER")>
        Public Property RT_ZHLUEBERIDBER_VALUEDB As String
            Get
                ' Last property of the region, captioned RT_ZHLUEBERIDBER. Any property added
                ' after it must follow the same pairing with a column member on
                ' BV_RT_FABASMANBERView.
                Return [Get](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set
                [Set](Of String)(CType(CType(_container, BV_RT_FABASMANBERView).RT_ZHLUEBERIDBER_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

#End Region

    End Class

End Class

End Namespace

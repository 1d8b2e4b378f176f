' Gives each row of a P5ADRSView typed read/write properties, one per view column, and keeps no
' state of its own. Every getter passes the matching column object of the owning view to the
' inherited Get(Of T). Every setter passes that same column and the new value to the inherited
' Set(Of T). The owning view is reached through _container, which is converted to P5ADRSView on
' each access. The column is converted to ModelColumn(Of T) so that T matches the property type,
' and a DisplayName attribute gives each property a label without the P5ADRS_ prefix.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS

Partial Public Class P5ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5ADRSRowView
        Inherits ModelRowView

#Region "Properties - FELDER ----------------------------------------------------------"

        ''' <summary>
        ''' DisplayName changes the name that TypeDescriptor-based binding, grids and property grids
        ''' show, so users see "DATUMÄN1" instead of P5ADRS_DATUMÄN1. The Ä is a legal Visual Basic
        ''' identifier character. The property, the attribute text and the view's
        ''' P5ADRS_DATUMÄN1Column have to be renamed together, because the accessors refer to that
        ''' column property by name.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property P5ADRS_DATUMÄN1 As Date
            Get
                ' Each read makes two conversions. First, _container becomes P5ADRSView, which
                ' throws InvalidCastException if the row belongs to another view type; if
                ' _container is Nothing, the conversion gives Nothing and reading the column
                ' property throws NullReferenceException. Second, the column becomes
                ' ModelColumn(Of Date), so the type argument given to Get matches the property
                ' type.
                Return Me.[Get](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMÄN1Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                ' Date is a value type, so assigning Nothing to this property reaches Set as
                ' Date.MinValue, never as Nothing. Callers that need an empty date should expect
                ' that minimum value on later reads of this column.
                Me.[Set](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMÄN1Column, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' The properties in this region follow the alphabetical order of their display names.
        ''' Putting a new column in that order keeps each property easy to find next to its
        ''' neighbours.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property P5ADRS_DATUMÄN2 As Date
            Get
                ' The getter names the same column property as the setter below. If the two names
                ' differed, writes would go to one field and reads would come from another, and
                ' nothing at compile time would catch it.
                Return Me.[Get](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMÄN2Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                ' Set receives the full Date value, including the time of day. The property itself
                ' does not cut the value down to a calendar date before passing it on.
                Me.[Set](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMÄN2Column, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' The digit in DATUMÄN3 is part of both the display name and the column property name, so
        ''' each DATUMÄN property is bound to its own column.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property P5ADRS_DATUMÄN3 As Date
            Get
                Return Me.[Get](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMÄN3Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                ' Like the other Date setters, a Nothing assignment arrives as Date.MinValue, and
                ' the conversion of _container can throw before Set is reached.
                Me.[Set](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMÄN3Column, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DATUMZU is the last of the Date properties at the top of the region. Further Date
        ''' columns appear later, in alphabetical position.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMZU")>
        Public Property P5ADRS_DATUMZU As Date
            Get
                Return Me.[Get](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMZUColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.[Set](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_DATUMZUColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DEBITNR is the first String property. String is a reference type, so Nothing assigned
        ''' here reaches Set unchanged, unlike with the Date properties above.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBITNR")>
        Public Property P5ADRS_DEBITNR As String
            Get
                ' Get(Of String) needs a ModelColumn(Of String). If the view's DEBITNR column held
                ' another element type, the CType would throw InvalidCastException here instead of
                ' converting the value.
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITNRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITNRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DEBITNRBEI has its own column, separate from DEBITNR. The getter and setter below both
        ''' name P5ADRS_DEBITNRBEIColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBITNRBEI")>
        Public Property P5ADRS_DEBITNRBEI As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITNRBEIColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITNRBEIColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DEBITORGR follows the same pass-through pattern, with no trimming, length check or
        ''' default applied in this layer.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBITORGR")>
        Public Property P5ADRS_DEBITORGR As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITORGRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITORGRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Short holds −32768 to 32767. A caller who converts a larger value, such as
        ''' CShort(40000), gets an OverflowException before this property or Set runs.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBITORKZ")>
        Public Property P5ADRS_DEBITORKZ As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITORKZColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                ' Assigning Nothing to a Short property passes 0 to Set, so "no value" and zero
                ' cannot be told apart here.
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_DEBITORKZColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' DEBKTOBLJAHRESW is another Short column. Its getter and setter both use the Short type
        ''' argument, which must match the column's element type for the conversion to
        ''' ModelColumn(Of Short) to succeed.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBKTOBLJAHRESW")>
        Public Property P5ADRS_DEBKTOBLJAHRESW As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_DEBKTOBLJAHRESWColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_DEBKTOBLJAHRESWColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' DEBWAEHRSL is stored as String, so any width or format of its content is not enforced
        ''' here.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBWAEHRSL")>
        Public Property P5ADRS_DEBWAEHRSL As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBWAEHRSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBWAEHRSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Decimal stores base-10 digits exactly, with up to 28–29 significant digits. A value like
        ''' 0.1 therefore goes into Set without the binary rounding a Double would add.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBWBERECH")>
        Public Property P5ADRS_DEBWBERECH As Decimal
            Get
                Return Me.[Get](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_DEBWBERECHColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                ' Nothing assigned to this Decimal property reaches Set as 0D.
                Me.[Set](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_DEBWBERECHColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' DEBWBERECHEINH pairs by name with DEBWBERECH, but each has its own column and type,
        ''' String here and Decimal above. Neither accessor reads or changes the other.
        ''' </summary>
        <System.ComponentModel.DisplayName("DEBWBERECHEINH")>
        Public Property P5ADRS_DEBWBERECHEINH As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBWBERECHEINHColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DEBWBERECHEINHColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The DTA-prefixed properties from here to DTAZAHLARTBER are all String columns with the
        ''' same getter and setter shape. Only the column property named in each accessor differs.
        ''' </summary>
        <System.ComponentModel.DisplayName("DTABANKWSLBER")>
        Public Property P5ADRS_DTABANKWSLBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTABANKWSLBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTABANKWSLBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The three DTAEXTRABEGUEN properties each bind to their own column. Setting one leaves
        ''' the other two as they are.
        ''' </summary>
        <System.ComponentModel.DisplayName("DTAEXTRABEGUENNAME")>
        Public Property P5ADRS_DTAEXTRABEGUENNAME As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAEXTRABEGUENNAMEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAEXTRABEGUENNAMEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DTAEXTRABEGUENPLZORT")>
        Public Property P5ADRS_DTAEXTRABEGUENPLZORT As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAEXTRABEGUENPLZORTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAEXTRABEGUENPLZORTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DTAEXTRABEGUENSTRASSE")>
        Public Property P5ADRS_DTAEXTRABEGUENSTRASSE As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAEXTRABEGUENSTRASSEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAEXTRABEGUENSTRASSEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DTAKOSTVERBER uses the same conversion of _container and the column as every other
        ''' property, so an unexpected view type fails here just as it does for the rest.
        ''' </summary>
        <System.ComponentModel.DisplayName("DTAKOSTVERBER")>
        Public Property P5ADRS_DTAKOSTVERBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAKOSTVERBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAKOSTVERBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DTAMNDDTBER")>
        Public Property P5ADRS_DTAMNDDTBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAMNDDTBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAMNDDTBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DTAMNDNRBER is stored as String, so leading zeros or other characters in the value are
        ''' passed to Set unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("DTAMNDNRBER")>
        Public Property P5ADRS_DTAMNDNRBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAMNDNRBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAMNDNRBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DTAWEISUNGBER")>
        Public Property P5ADRS_DTAWEISUNGBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAWEISUNGBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAWEISUNGBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DTAZAHLARTBER is the last of the DTA group. Each read and write repeats both
        ''' conversions, because no column reference is cached on the row.
        ''' </summary>
        <System.ComponentModel.DisplayName("DTAZAHLARTBER")>
        Public Property P5ADRS_DTAZAHLARTBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAZAHLARTBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_DTAZAHLARTBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' EUSTEUERID is passed through to Set without any check of its format.
        ''' </summary>
        <System.ComponentModel.DisplayName("EUSTEUERID")>
        Public Property P5ADRS_EUSTEUERID As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_EUSTEUERIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_EUSTEUERIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The HOCD properties from here through HOCDGR5BER are String columns. Each one names a
        ''' different column property, so copying an accessor means changing both the getter's and
        ''' the setter's column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("HOCDBEZVGRBER")>
        Public Property P5ADRS_HOCDBEZVGRBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDBEZVGRBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDBEZVGRBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("HOCDGR2BER")>
        Public Property P5ADRS_HOCDGR2BER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR2BERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR2BERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' HOCDGR3BER has the same shape as its neighbours. The column's element type must stay
        ''' String, or the conversion to ModelColumn(Of String) fails at run time.
        ''' </summary>
        <System.ComponentModel.DisplayName("HOCDGR3BER")>
        Public Property P5ADRS_HOCDGR3BER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR3BERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR3BERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("HOCDGR4BER")>
        Public Property P5ADRS_HOCDGR4BER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR4BERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR4BERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("HOCDGR5BER")>
        Public Property P5ADRS_HOCDGR5BER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR5BERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_HOCDGR5BERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREAC begins the KRE-prefixed block, which mixes String, Short, Decimal and Long
        ''' columns. The type argument differs from one property to the next.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREAC")>
        Public Property P5ADRS_KREAC As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREACColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREACColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREDITNR and KREDITNRBEI are separate columns, in the same way as DEBITNR and
        ''' DEBITNRBEI.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREDITNR")>
        Public Property P5ADRS_KREDITNR As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREDITNRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREDITNRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KREDITNRBEI")>
        Public Property P5ADRS_KREDITNRBEI As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREDITNRBEIColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREDITNRBEIColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREDITORKZ is a Short column like DEBITORKZ. Nothing becomes 0, and values outside
        ''' −32768 to 32767 cannot be represented.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREDITORKZ")>
        Public Property P5ADRS_KREDITORKZ As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_KREDITORKZColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_KREDITORKZColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KREKTOBLJAHRESW")>
        Public Property P5ADRS_KREKTOBLJAHRESW As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_KREKTOBLJAHRESWColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_KREKTOBLJAHRESWColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' KRESKONTOPZ is a Decimal column. Its value is handed to Set exactly as given, with no
        ''' scaling or range check in this layer.
        ''' </summary>
        <System.ComponentModel.DisplayName("KRESKONTOPZ")>
        Public Property P5ADRS_KRESKONTOPZ As Decimal
            Get
                Return Me.[Get](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_KRESKONTOPZColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.[Set](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_KRESKONTOPZColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KRESKTONR")>
        Public Property P5ADRS_KRESKTONR As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KRESKTONRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KRESKTONRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Long is 64-bit, with a range of about ±9.22 × 10^18. The view's KREVOLGRANZ column must
        ''' be a ModelColumn(Of Long); a column typed Of Integer would make this CType fail.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREVOLGRANZ")>
        Public Property P5ADRS_KREVOLGRANZ As Long
            Get
                Return Me.[Get](Of Long)(CType(CType(_container, P5ADRSView).P5ADRS_KREVOLGRANZColumn, ModelColumn(Of Long)))
            End Get
            Set(value As Long)
                Me.[Set](Of Long)(CType(CType(_container, P5ADRSView).P5ADRS_KREVOLGRANZColumn, ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREVOLGRBETR sits next to KREVOLGRANZ but is Decimal rather than Long. Each property's
        ''' type argument is chosen separately.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREVOLGRBETR")>
        Public Property P5ADRS_KREVOLGRBETR As Decimal
            Get
                Return Me.[Get](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_KREVOLGRBETRColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.[Set](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_KREVOLGRBETRColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREVSTSL is a String column, and Nothing passes through to Set unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREVSTSL")>
        Public Property P5ADRS_KREVSTSL As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREVSTSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREVSTSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KREWAEHRSL")>
        Public Property P5ADRS_KREWAEHRSL As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREWAEHRSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREWAEHRSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREWBERECH is the Decimal column that matches DEBWBERECH. The two properties share no
        ''' column and no code path.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREWBERECH")>
        Public Property P5ADRS_KREWBERECH As Decimal
            Get
                Return Me.[Get](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERECHColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.[Set](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERECHColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KREWBERECHEINH")>
        Public Property P5ADRS_KREWBERECHEINH As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERECHEINHColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERECHEINHColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREWBERECHENTF is a Short column, and assigning Nothing passes 0 to Set.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREWBERECHENTF")>
        Public Property P5ADRS_KREWBERECHENTF As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERECHENTFColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERECHENTFColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREWBERGRUNDNB is a String column with the same getter and setter shape as the others.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREWBERGRUNDNB")>
        Public Property P5ADRS_KREWBERGRUNDNB As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERGRUNDNBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KREWBERGRUNDNBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KREZHLZIEL is the second Long column. As with KREVOLGRANZ, the column and the property
        ''' must both use Long.
        ''' </summary>
        <System.ComponentModel.DisplayName("KREZHLZIEL")>
        Public Property P5ADRS_KREZHLZIEL As Long
            Get
                Return Me.[Get](Of Long)(CType(CType(_container, P5ADRSView).P5ADRS_KREZHLZIELColumn, ModelColumn(Of Long)))
            End Get
            Set(value As Long)
                Me.[Set](Of Long)(CType(CType(_container, P5ADRSView).P5ADRS_KREZHLZIELColumn, ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' KRZNAME is passed through to Set as a String with no length limit applied here.
        ''' </summary>
        <System.ComponentModel.DisplayName("KRZNAME")>
        Public Property P5ADRS_KRZNAME As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KRZNAMEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_KRZNAMEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' LENLFDNR is the only Integer property in this region. Its column must be ModelColumn(Of
        ''' Integer); a Short or Long column would not pass the conversion.
        ''' </summary>
        <System.ComponentModel.DisplayName("LENLFDNR")>
        Public Property P5ADRS_LENLFDNR As Integer
            Get
                Return Me.[Get](Of Integer)(CType(CType(_container, P5ADRSView).P5ADRS_LENLFDNRColumn, ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                Me.[Set](Of Integer)(CType(CType(_container, P5ADRSView).P5ADRS_LENLFDNRColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LIEFADR")>
        Public Property P5ADRS_LIEFADR As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_LIEFADRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_LIEFADRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' LZHLGBETR is Decimal, and LZHLGDATUM below is Date. They are separate columns even
        ''' though they share a prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("LZHLGBETR")>
        Public Property P5ADRS_LZHLGBETR As Decimal
            Get
                Return Me.[Get](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_LZHLGBETRColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.[Set](Of Decimal)(CType(CType(_container, P5ADRSView).P5ADRS_LZHLGBETRColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' Nothing assigned to LZHLGDATUM becomes Date.MinValue before Set, as with the other Date
        ''' properties.
        ''' </summary>
        <System.ComponentModel.DisplayName("LZHLGDATUM")>
        Public Property P5ADRS_LZHLGDATUM As Date
            Get
                Return Me.[Get](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_LZHLGDATUMColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.[Set](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_LZHLGDATUMColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' LZTMAHNDAT is a Date column. Set receives the time-of-day part unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("LZTMAHNDAT")>
        Public Property P5ADRS_LZTMAHNDAT As Date
            Get
                Return Me.[Get](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_LZTMAHNDATColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.[Set](Of Date)(CType(CType(_container, P5ADRSView).P5ADRS_LZTMAHNDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' MAHNENTF, MAHNMITRG and MWST are Short columns, so each turns Nothing into 0 and cannot
        ''' hold values beyond 32767.
        ''' </summary>
        <System.ComponentModel.DisplayName("MAHNENTF")>
        Public Property P5ADRS_MAHNENTF As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_MAHNENTFColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_MAHNENTFColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' MAHNFBRIEF is a String column, placed between two Short columns because of alphabetical
        ''' order.
        ''' </summary>
        <System.ComponentModel.DisplayName("MAHNFBRIEF")>
        Public Property P5ADRS_MAHNFBRIEF As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MAHNFBRIEFColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MAHNFBRIEFColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("MAHNMITRG")>
        Public Property P5ADRS_MAHNMITRG As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_MAHNMITRGColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_MAHNMITRGColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' MANDATBER and MANSTBER each name their own column property, and the getter and setter
        ''' must name the same one.
        ''' </summary>
        <System.ComponentModel.DisplayName("MANDATBER")>
        Public Property P5ADRS_MANDATBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MANDATBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MANDATBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("MANSTBER")>
        Public Property P5ADRS_MANSTBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MANSTBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MANSTBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' MASKBEZ is passed through to Set as a String.
        ''' </summary>
        <System.ComponentModel.DisplayName("MASKBEZ")>
        Public Property P5ADRS_MASKBEZ As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MASKBEZColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_MASKBEZColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' MWST is a Short column. Its value is handed to Set as given, with no range check beyond
        ''' the limits of Short.
        ''' </summary>
        <System.ComponentModel.DisplayName("MWST")>
        Public Property P5ADRS_MWST As Short
            Get
                Return Me.[Get](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_MWSTColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.[Set](Of Short)(CType(CType(_container, P5ADRSView).P5ADRS_MWSTColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' NUMERUS is a String column, and any content is accepted by this layer.
        ''' </summary>
        <System.ComponentModel.DisplayName("NUMERUS")>
        Public Property P5ADRS_NUMERUS As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_NUMERUSColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_NUMERUSColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ORT is a String column, and assigning Nothing passes Nothing to Set.
        ''' </summary>
        <System.ComponentModel.DisplayName("ORT")>
        Public Property P5ADRS_ORT As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_ORTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_ORTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' P13LANDBER is the last property in the region. Its digits are part of both the display
        ''' name and the column property name, as with DATUMÄN1 to DATUMÄN3.
        ''' </summary>
        <System.ComponentModel.DisplayName("P13LANDBER")>
        Public Property P5ADRS_P13LANDBER As String
            Get
                Return Me.[Get](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_P13LANDBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' A new column added after this one needs the same three parts: a DisplayName
                ' attribute, a getter and a setter, all naming one view column and one matching
                ' type argument.
                Me.[Set](Of String)(CType(CType(_container, P5ADRSView).P5ADRS_P13LANDBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

#End Region

    End Class

End Class

End Namespace

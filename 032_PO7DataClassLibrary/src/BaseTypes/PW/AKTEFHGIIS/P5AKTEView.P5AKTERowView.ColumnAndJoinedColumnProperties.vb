Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5AKTERowView
        Inherits ObroFen.Data.ModelRowView

#Region "Table columns"

        ''' <summary>
        ''' Each property below forwards to a column object held by the containing P5AKTEView, and
        ''' the row keeps no column state of its own. A property added here needs a matching column
        ''' member on the view before it can compile.
        ''' </summary>
        <System.ComponentModel.DisplayName("STATUSTXDAT")>
        Public Property P5AKTE_STATUSTXDAT As Date
            Get
                ' CType to a class type throws InvalidCastException if _container is not a
                ' P5AKTEView. A Nothing container makes the column access throw
                ' NullReferenceException. Either failure shows on the first get or set of any
                ' property, not when the row is created.
                Return [Get](Of Date)(CType(_container, P5AKTEView).P5AKTE_STATUSTXDATColumn)
            End Get
            Set(ByVal value As Date)
                ' Date is a value type, so assigning Nothing from VB passes #1/1/0001#
                ' (Date.MinValue) here rather than a null.
                [Set](Of Date)(CType(_container, P5AKTEView).P5AKTE_STATUSTXDATColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' STATUSTXINFO, STATUSTXUSID and STATUSTXDAT share a prefix, but each setter writes only
        ''' its own column. Updating one of them leaves the other two as they were unless the caller
        ''' sets those as well.
        ''' </summary>
        <System.ComponentModel.DisplayName("STATUSTXINFO")>
        Public Property P5AKTE_STATUSTXINFO As String
            Get
                ' Nothing in this getter replaces a Nothing result with an empty string. Callers
                ' that go on to call methods such as Trim on the value need their own Nothing
                ' check first.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_STATUSTXINFOColumn)
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing here passes a null reference to [Set]. The Date and Short
                ' properties turn Nothing into a default value instead, so for strings an empty
                ' string and Nothing reach the column as two different values.
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_STATUSTXINFOColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each P5AKTE_ property in this region is labelled with its column name minus the P5AKTE_
        ''' prefix. A grid header therefore shows STATUSTXUSID while code uses P5AKTE_STATUSTXUSID.
        ''' </summary>
        <System.ComponentModel.DisplayName("STATUSTXUSID")>
        Public Property P5AKTE_STATUSTXUSID As String
            Get
                ' The cast to P5AKTEView and the column lookup run again on every read, with
                ' nothing cached in the row. The row therefore always uses whatever column object
                ' the container holds at that moment.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_STATUSTXUSIDColumn)
            End Get
            Set(ByVal value As String)
                ' [Set] and [Get] carry brackets because Get and Set are reserved words in Visual
                ' Basic. Without the brackets the compiler would read this line as the start of an
                ' accessor block, not a method call.
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_STATUSTXUSIDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each column member is named by appending Column to the property name, so
        ''' P5AKTE_THESAUREN reads P5AKTE_THESAURENColumn. A rename must change both names together,
        ''' while the DisplayName string is a separate literal that has to be edited by hand.
        ''' </summary>
        <System.ComponentModel.DisplayName("THESAUREN")>
        Public Property P5AKTE_THESAUREN As String
            Get
                ' The generic argument to [Get] must agree with the property's declared type. It
                ' is the only thing here that ties the value taken from the column to the type
                ' callers receive.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_THESAURENColumn)
            End Get
            Set(ByVal value As String)
                ' The value arrives ByVal and strings are immutable, so the caller cannot change
                ' what the column received once this call returns.
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_THESAURENColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Short holds -32768 to 32767. A caller narrowing a larger Integer, for example
        ''' CShort(40000), gets an OverflowException before this setter runs.
        ''' </summary>
        <System.ComponentModel.DisplayName("UAKTE")>
        Public Property P5AKTE_UAKTE As Short
            Get
                ' A read-modify-write such as P5AKTE_UAKTE += 1 widens to Integer. At 32767 the
                ' sum is 32768, and narrowing that back to Short throws OverflowException under
                ' VB's default integer checks; with Option Strict On the line does not compile at
                ' all.
                Return [Get](Of Short)(CType(_container, P5AKTEView).P5AKTE_UAKTEColumn)
            End Get
            Set(ByVal value As Short)
                ' Assigning Nothing passes 0, so a cleared value and an explicit zero reach the
                ' column in the same form.
                [Set](Of Short)(CType(_container, P5AKTEView).P5AKTE_UAKTEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The DisplayNameAttribute text is read only through reflection or TypeDescriptor at run
        ''' time. A typo in it compiles cleanly and shows up only as a wrong header in a bound
        ''' control.
        ''' </summary>
        <System.ComponentModel.DisplayName("UNIFLD")>
        Public Property P5AKTE_UNIFLD As String
            Get
                ' Reading several properties one after another makes that many separate [Get]
                ' calls. No lock or snapshot here keeps those reads consistent with each other.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_UNIFLDColumn)
            End Get
            Set(ByVal value As String)
                ' Because this property has both Get and Set, PropertyDescriptor.IsReadOnly
                ' reports False and bound editors treat the column as editable. Removing the
                ' setter is what would make such editors show it as read-only.
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_UNIFLDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The Ä is part of the identifier. VB ignores letter case but treats Ä and A as different
        ''' characters, so this name and the view's P5AKTE_USERÄN1Column member must use the same
        ''' character. The source file encoding must also keep it intact.
        ''' </summary>
        <System.ComponentModel.DisplayName("USERÄN1")>
        Public Property P5AKTE_USERÄN1 As String
            Get
                ' A string comparison of labels treats "USERÄN1" and "USERAN1" as different. Code
                ' that finds this column by its DisplayName must spell the label with Ä as well.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_USERÄN1Column)
            End Get
            Set(ByVal value As String)
                ' The string is forwarded exactly as given. No length limit or character filter is
                ' applied in this setter, so an overlong value reaches the column unchanged.
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_USERÄN1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' USERÄN1, USERÄN2 and USERÄN3 differ only in their trailing digit. Copying one block to
        ''' add another means changing that digit in the label, the property name and both column
        ''' references, or two properties end up sharing one column.
        ''' </summary>
        <System.ComponentModel.DisplayName("USERÄN2")>
        Public Property P5AKTE_USERÄN2 As String
            Get
                ' Reading this property never touches the USERÄN1 or USERÄN3 columns. The three
                ' numbered columns have no shared storage in the row.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_USERÄN2Column)
            End Get
            Set(ByVal value As String)
                ' This setter does no equality check against the current value. Assigning the same
                ' text again still calls [Set].
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_USERÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN3")>
        Public Property P5AKTE_USERÄN3 As String
            Get
                ' The getter type String matches the setter, so a round trip such as x =
                ' row.P5AKTE_USERÄN3 followed by row.P5AKTE_USERÄN3 = x needs no conversion.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_USERÄN3Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_USERÄN3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The label USERZU is plain ASCII, unlike the USERÄN labels just above. Lookups by this
        ''' header do not depend on how Ä is encoded or compared.
        ''' </summary>
        <System.ComponentModel.DisplayName("USERZU")>
        Public Property P5AKTE_USERZU As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_USERZUColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_USERZUColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("UZBER")>
        Public Property P5AKTE_UZBER As String
            Get
                ' Like every String property in this region, this one hands the column value to
                ' the caller with no trimming or padding applied here.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_UZBERColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_UZBERColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WICHTUNGBER")>
        Public Property P5AKTE_WICHTUNGBER As String
            Get
                ' WICHTUNGBER is a String, so any ordering built on it is textual. For example,
                ' "10" sorts before "9" if the column holds digits.
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_WICHTUNGBERColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_WICHTUNGBERColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ZUOBER")>
        Public Property P5AKTE_ZUOBER As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).P5AKTE_ZUOBERColumn)
            End Get
            Set(ByVal value As String)
                ' ZUOBER is the last P5AKTE_-prefixed property. The next block keeps its own
                ' prefix in both the property and the label.
                [Set](Of String)(CType(_container, P5AKTEView).P5AKTE_ZUOBERColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' The properties from here on read columns without the P5AKTE_ prefix. They still go
        ''' through the same P5AKTEView container, so they are values of this same row.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_ABLG")>
        Public Property AKTEEX01_ABLG As String
            Get
                ' Each AKTEEX01_ property except AKTEEX01_VALUE uses its own property name as its
                ' DisplayName. Here the header and the property name are the same text, unlike in
                ' the P5AKTE_ block.
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_ABLGColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_ABLGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_APBEM")>
        Public Property AKTEEX01_APBEM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_APBEMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_APBEMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This setter stores whatever text it receives and does no format check on it, so any
        ''' validation of the address has to happen before the call.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_APEMAIL")>
        Public Property AKTEEX01_APEMAIL As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_APEMAILColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_APEMAILColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_APNAME")>
        Public Property AKTEEX01_APNAME As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_APNAMEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_APNAMEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Because the value is a String, leading zeros, plus signs and spaces survive. A numeric
        ''' type would drop them.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_APTEL")>
        Public Property AKTEEX01_APTEL As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_APTELColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_APTELColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_BEM")>
        Public Property AKTEEX01_BEM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_BEMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_BEMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' A prefix match on "AKTEEX01_DESC" with StartsWith hits both this AKTEEX01_DESCRIPTION
        ''' label and the AKTEEX01_DESC label on AKTEEX01_VALUE. Label lookups need an exact
        ''' comparison to tell the two apart.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_DESCRIPTION")>
        Public Property AKTEEX01_DESCRIPTION As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_DESCRIPTIONColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_DESCRIPTIONColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_FACHG")>
        Public Property AKTEEX01_FACHG As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_FACHGColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_FACHGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer is a value type, so Nothing from VB is stored as 0. Through this property an
        ''' empty factor cannot be told apart from a zero one.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_FACTOR")>
        Public Property AKTEEX01_FACTOR As Integer
            Get
                Return [Get](Of Integer)(CType(_container, P5AKTEView).AKTEEX01_FACTORColumn)
            End Get
            Set(ByVal value As Integer)
                ' No range check is made here, so negative factors pass straight to the column.
                [Set](Of Integer)(CType(_container, P5AKTEView).AKTEEX01_FACTORColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FEGRUBER and the FEGRUCAPTIONIDBER group below share the FEGRU prefix. A search with
        ''' StartsWith("FEGRU") therefore returns columns from both.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_FEGRUBER")>
        Public Property AKTEEX01_FEGRUBER As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_FEGRUBERColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_FEGRUBERColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_INHRIGHTS")>
        Public Property AKTEEX01_INHRIGHTS As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_INHRIGHTSColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_INHRIGHTSColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_INTNR")>
        Public Property AKTEEX01_INTNR As String
            Get
                ' INTNR is held as a String, so equality is textual. "007" and "7" count as
                ' different values.
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_INTNRColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_INTNRColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_LIPRO")>
        Public Property AKTEEX01_LIPRO As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_LIPROColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_LIPROColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_LIZBEM")>
        Public Property AKTEEX01_LIZBEM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_LIZBEMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_LIZBEMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_TECHNO")>
        Public Property AKTEEX01_TECHNO As String
            Get
                ' The property name and DisplayName match exactly, so renaming either one without
                ' the other makes a bound header drift from the name used in code.
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_TECHNOColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_TECHNOColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display label here is "AKTEEX01_DESC", not the property name. A PropertyDescriptor
        ''' lookup by display name therefore finds this Double property, and renaming either side
        ''' changes what editors show under that header.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEEX01_DESC")>
        Public Property AKTEEX01_VALUE As Double
            Get
                ' The value is a Double, so a decimal amount passes through binary floating point.
                ' Equality checks against other computed values need a tolerance; for example, 0.1
                ' + 0.2 is not exactly 0.3.
                Return [Get](Of Double)(CType(_container, P5AKTEView).AKTEEX01_VALUEColumn)
            End Get
            Set(ByVal value As Double)
                ' Nothing in this setter rejects Double.NaN or infinities. A NaN stored here
                ' compares unequal even to itself, so an equality check against the read-back
                ' value returns False.
                [Set](Of Double)(CType(_container, P5AKTEView).AKTEEX01_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_VTRGINF")>
        Public Property AKTEEX01_VTRGINF As String
            Get
                ' As with the other AKTEEX01_ strings, this one is a plain pass-through and adds
                ' no logic of its own between the caller and the column.
                Return [Get](Of String)(CType(_container, P5AKTEView).AKTEEX01_VTRGINFColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).AKTEEX01_VTRGINFColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEEX01_WEIGHT")>
        Public Property AKTEEX01_WEIGHT As Integer
            Get
                ' WEIGHT and FACTOR are both Integer. Multiplying them, for example 50000 * 50000
                ' = 2500000000, exceeds 2147483647 and throws OverflowException under VB's default
                ' integer checks, so a product needs a cast to Long first.
                Return [Get](Of Integer)(CType(_container, P5AKTEView).AKTEEX01_WEIGHTColumn)
            End Get
            Set(ByVal value As Integer)
                ' Like FACTOR, this setter stores any Integer, including zero and negatives, with
                ' no range check.
                [Set](Of Integer)(CType(_container, P5AKTEView).AKTEEX01_WEIGHTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FEGRUCAPTIONIDBER has two parallel sets of five columns. One set has _ID, _IDDB, _IDFIC,
        ''' _IDINFOCONDPARAM and _IDQMODE, and the other has the same suffixes on _VALUE. Changing
        ''' one set usually means changing the same suffix in the other.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_ID")>
        Public Property FEGRUCAPTIONIDBER_ID As String
            Get
                ' All five _ID-suffixed columns are Strings, and each is labelled with its own
                ' property name. Only the _VALUE set has properties relabelled with _DESC and the
                ' bare name.
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_IDDB")>
        Public Property FEGRUCAPTIONIDBER_IDDB As String
            Get
                ' IDDB here matches VALUEDB in the other set by suffix. A change to one of the
                ' pair is the place to check the other.
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_IDFIC")>
        Public Property FEGRUCAPTIONIDBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_IDINFOCONDPARAM")>
        Public Property FEGRUCAPTIONIDBER_IDINFOCONDPARAM As String
            Get
                ' INFOCONDPARAM is the longest suffix in the group. Its column member follows the
                ' same rule of appending Column to the property name.
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_IDQMODE")>
        Public Property FEGRUCAPTIONIDBER_IDQMODE As String
            Get
                ' FEGRUCAPTIONIDBER_IDQMODE closes the _ID set. The _VALUE set that follows has
                ' the same five suffixes, in the same order.
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property ends in _VALUE but is labelled with the _DESC suffix. Every lookup group
        ''' in this region pairs its _VALUE property with a _DESC label in the same way.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_DESC")>
        Public Property FEGRUCAPTIONIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The bare lookup name "FEGRUCAPTIONIDBER" labels the VALUEDB column, not VALUE.
        ''' ERFVIELZW1ID, ERFVIELZW2ID, LANDSL and NAMEAGANID use the same labelling, so an editor
        ''' keyed on the bare name binds to the VALUEDB column of each group.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER")>
        Public Property FEGRUCAPTIONIDBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike VALUE and VALUEDB, VALUEFIC keeps its own name as its label, so an editor
        ''' searching by header finds it under FEGRUCAPTIONIDBER_VALUEFIC.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_VALUEFIC")>
        Public Property FEGRUCAPTIONIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM")>
        Public Property FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' QMODE ends this group's _VALUE set; the same suffix recurs in every lookup group that
        ''' has all five columns here.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUCAPTIONIDBER_VALUEQMODE")>
        Public Property FEGRUCAPTIONIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This group uses the same five-column layout as the _VALUE set above. VALUE carries a
        ''' _DESC label and VALUEDB carries the bare name, while FIC, INFOCONDPARAM and QMODE are
        ''' labelled with their own names.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW1ID_DESC")>
        Public Property ERFVIELZW1ID_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ERFVIELZW1ID has no _ID-suffixed properties here, unlike FEGRUCAPTIONIDBER, so only its
        ''' _VALUE set can be read through this row.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW1ID")>
        Public Property ERFVIELZW1ID_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FIC, INFOCONDPARAM and QMODE of this group are labelled with their full property names,
        ''' matching the FEGRUCAPTIONIDBER set above.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUEFIC")>
        Public Property ERFVIELZW1ID_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW1ID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUEQMODE")>
        Public Property ERFVIELZW1ID_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ERFVIELZW2ID mirrors ERFVIELZW1ID column for column. The two groups differ only in the
        ''' digit before ID, so a copied block needs that digit changed in all four places.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW2ID_DESC")>
        Public Property ERFVIELZW2ID_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ERFVIELZW2ID")>
        Public Property ERFVIELZW2ID_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Only the label, property name and column member change between groups. The getter and
        ''' setter bodies are identical apart from those names.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUEFIC")>
        Public Property ERFVIELZW2ID_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW2ID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUEQMODE")>
        Public Property ERFVIELZW2ID_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' LANDSL repeats the five-column lookup layout, with the same _DESC and bare-name
        ''' labelling on VALUE and VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_DESC")>
        Public Property LANDSL_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LANDSL")>
        Public Property LANDSL_VALUEDB As String
            Get
                ' LANDSL_VALUEDB is labelled with the bare name LANDSL. A property lookup by
                ' DisplayName "LANDSL" resolves here, not to LANDSL_VALUE.
                Return [Get](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LANDSL_VALUEFIC")>
        Public Property LANDSL_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LANDSL_VALUEINFOCONDPARAM")>
        Public Property LANDSL_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' LANDSL_VALUEQMODE ends the last lookup group in this region that has all five columns.
        ''' </summary>
        <System.ComponentModel.DisplayName("LANDSL_VALUEQMODE")>
        Public Property LANDSL_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).LANDSL_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Only the VALUE and VALUEDB columns of NAMEAGANID have properties in this region. Code
        ''' that loops over all five suffixes for each group will not find FIC, INFOCONDPARAM or
        ''' QMODE members for it.
        ''' </summary>
        <System.ComponentModel.DisplayName("NAMEAGANID_DESC")>
        Public Property NAMEAGANID_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("NAMEAGANID")>
        Public Property NAMEAGANID_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' NAMEAGANID_VALUEDB is the last property in the region. A property added after it
                ' still needs its own DisplayName and a matching Column member on the view.
                [Set](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEDBColumn, value)
            End Set
        End Property


#End Region


    End Class

End Class
End Namespace

Imports PatConstants

Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5AKTERowView
        Inherits ObroFen.Data.ModelRowView

#Region "Properties"

        ''' <summary>
        ''' Every property in this region follows the same pattern. The outer DirectCast turns the
        ''' row's container into P5AKTEView to reach its column object. The inner DirectCast selects
        ''' ModelColumn(Of T), so the typed Get and Set overloads of the base row view are used.
        ''' DirectCast never converts, so if this row view's container is any other view, every
        ''' accessor here throws InvalidCastException.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMGRU")>
        Public Property P5AKTE_AKFAMGRU As String
            Get
                ' The type argument in this cast must match the property type. A column of a
                ' different element type is not converted; the cast fails instead.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMGRUColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The setter uses the same column object as the getter. If the column's element
                ' type changes, the property type and both casts must change together.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMGRUColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName holds the bare column name without the P5AKTE_ prefix. Designers and grids
        ''' that read System.ComponentModel metadata show this text, so renaming the property does
        ''' not change the name they show.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMLEV")>
        Public Property P5AKTE_AKFAMLEV As Long
            Get
                ' The getter looks up the column through the container on every call instead of
                ' keeping its own reference, so a read always uses whatever column object the
                ' container exposes at that moment.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMLEVColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
            End Get
            Set(ByVal value As Long)
                ' Assigning Nothing to this Long property passes 0L to the base Set, because VB
                ' turns Nothing into the default of a value type; the setter cannot tell that from
                ' a real zero.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMLEVColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' AKFAMPARENT is a plain String column. Any text assigned is handed to the base Set
        ''' unchanged, with no lookup, trimming or length check in this accessor.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMPARENT")>
        Public Property P5AKTE_AKFAMPARENT As String
            Get
                ' If Me._container is Nothing, the outer DirectCast yields Nothing instead of
                ' throwing, and the member access after it raises NullReferenceException rather
                ' than InvalidCastException.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMPARENTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' String is a reference type, so value may be Nothing; it is forwarded as it is,
                ' and this setter does not turn it into an empty string.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMPARENTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' AKFAMPOSANF and AKFAMPOSANFUEBW are separate Long columns. Setting one never writes the
        ''' other.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMPOSANF")>
        Public Property P5AKTE_AKFAMPOSANF As Long
            Get
                ' The result is Long, so storing it in an Integer needs an explicit narrowing.
                ' With CInt, a value such as 3000000000 raises OverflowException.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMPOSANFColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
            End Get
            Set(ByVal value As Long)
                ' An Integer or Short argument widens to Long without a cast. For example,
                ' P5AKTE_AKFAMPOSANF = 12 compiles as written and passes 12L here.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMPOSANFColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' AKFAMPOSANFUEBW has the same Long type as AKFAMPOSANF, so a value copies from one to the
        ''' other without any conversion or loss.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMPOSANFUEBW")>
        Public Property P5AKTE_AKFAMPOSANFUEBW As Long
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMPOSANFUEBWColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
            End Get
            Set(ByVal value As Long)
                ' Only the AKFAMPOSANFUEBW column object is passed to the base Set, so the
                ' AKFAMPOSANF column is not touched by this assignment.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMPOSANFUEBWColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' Renaming this column means changing three things together: the attribute text, the
        ''' property name and the container member that ends in Column. The compiler only reports a
        ''' mismatch in the container member.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMREL")>
        Public Property P5AKTE_AKFAMREL As String
            Get
                ' If the container's column property returns Nothing, the inner DirectCast lets
                ' Nothing through to MyBase.Get; nothing in this getter tests for it.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMRELColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The setter does not compare value with the current content first, so assigning
                ' the same text again still calls MyBase.Set.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMRELColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' AKFAMSL and AKFAMSLUEBW are separate String columns. Writing one leaves the other as it
        ''' was.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMSL")>
        Public Property P5AKTE_AKFAMSL As String
            Get
                ' In VB, the = operator treats Nothing and "" as equal for strings, but Is Nothing
                ' and String.Equals do not. Callers testing this result for "no value" should pick
                ' one test on purpose.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMSLColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMSLColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' AKFAMSLUEBW has the same String type as AKFAMSL, so a value copies between them with no
        ''' conversion.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMSLUEBW")>
        Public Property P5AKTE_AKFAMSLUEBW As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMSLUEBWColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Only the AKFAMSLUEBW column object reaches the base Set, so AKFAMSL keeps its
                ' value.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMSLUEBWColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The digits are part of the column name exactly as written. No other AKFAMVG property
        ''' appears in this region.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKFAMVG11")>
        Public Property P5AKTE_AKFAMVG11 As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMVG11Column, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKFAMVG11Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' AKTY is a free String here. The setter does not check the value against any fixed set,
        ''' so any text, including Nothing, is passed on.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTY")>
        Public Property P5AKTE_AKTY As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKTYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AKTYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ALTESUZ follows the same String pattern: the value is read and written through the
        ''' column object, with no formatting applied in either direction.
        ''' </summary>
        <System.ComponentModel.DisplayName("ALTESUZ")>
        Public Property P5AKTE_ALTESUZ As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ALTESUZColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ALTESUZColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ALTPKEY is a String and ALTPKEYDAT below is a Date in its own column. Changing this
        ''' value does not update that date; a caller that needs both in step must set both.
        ''' </summary>
        <System.ComponentModel.DisplayName("ALTPKEY")>
        Public Property P5AKTE_ALTPKEY As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ALTPKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The value is stored exactly as given. No trimming or case change happens here,
                ' so "a" and "A" stay different values.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ALTPKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so this getter never hands a null to callers. If the column can be
        ''' empty, the base Get has to map that to some Date value, and callers must test for that
        ''' value rather than for Nothing.
        ''' </summary>
        <System.ComponentModel.DisplayName("ALTPKEYDAT")>
        Public Property P5AKTE_ALTPKEYDAT As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ALTPKEYDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' Assigning Nothing here passes Date.MinValue (#1/1/0001#), because VB converts
                ' Nothing to the default Date. This setter hands that value on like any other
                ' date.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ALTPKEYDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' ANSICHTC01 is Long. An Integer read from ANSICHTC07 widens into it implicitly and keeps
        ''' its value.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANSICHTC01")>
        Public Property P5AKTE_ANSICHTC01 As Long
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANSICHTC01Column, ObroFen.Data.Generic.ModelColumn(Of Long)))
            End Get
            Set(ByVal value As Long)
                ' Each write goes to the ANSICHTC01 column alone. ANSICHTC07 is a different column
                ' object and does not follow this value.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANSICHTC01Column, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' This column is Integer, while ANSICHTC01 above is Long. Copying a value from that one
        ''' into this one narrows it, and any value above 2147483647 cannot be stored here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANSICHTC07")>
        Public Property P5AKTE_ANSICHTC07 As Integer
            Get
                ' The Integer result widens into a Long without a cast. For example, 7 becomes 7L
                ' when copied into ANSICHTC01, so that direction never loses data.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANSICHTC07Column, ObroFen.Data.Generic.ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANSICHTC07Column, ObroFen.Data.Generic.ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' ANTEILBER is a String column, so any numeric content has to be parsed by the caller;
        ''' this getter returns the text as stored.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANTEILBER")>
        Public Property P5AKTE_ANTEILBER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANTEILBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANTEILBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Short limits this column to -32768 through 32767. A larger count cannot be assigned
        ''' through this property without an explicit narrowing that overflows.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANTFAKMAN")>
        Public Property P5AKTE_ANTFAKMAN As Short
            Get
                ' In VB, Short plus the Integer literal 1 yields an Integer. P5AKTE_ANTFAKMAN += 1
                ' therefore needs a narrowing back to Short, and starting from 32767 that
                ' narrowing of 32768 raises OverflowException.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANTFAKMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
            End Get
            Set(ByVal value As Short)
                ' A Short argument can be written as a literal with the S suffix, for example 5S,
                ' which avoids any narrowing when Option Strict is on.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ANTFAKMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' Like every Date property here, this one cannot return Nothing.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTRDAT")>
        Public Property P5AKTE_AUFTRDAT As Date
            Get
                ' In VB, P5AKTE_AUFTRDAT = Nothing compiles and compares against #1/1/0001#, not
                ' against a missing value. It is true only when that exact date is returned.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AUFTRDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_AUFTRDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' BENDATUMBER is typed String, not Date. No date parsing or format check happens here, so
        ''' any text is stored as given.
        ''' </summary>
        <System.ComponentModel.DisplayName("BENDATUMBER")>
        Public Property P5AKTE_BENDATUMBER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_BENDATUMBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_BENDATUMBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' BETEILNMAN is also Short, so it has the same -32768 through 32767 range as ANTFAKMAN.
        ''' </summary>
        <System.ComponentModel.DisplayName("BETEILNMAN")>
        Public Property P5AKTE_BETEILNMAN As Short
            Get
                ' Like ANTFAKMAN, incrementing this property with an Integer literal produces an
                ' Integer that must narrow back to Short.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_BETEILNMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
            End Get
            Set(ByVal value As Short)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_BETEILNMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' C01VIELZWEL and C01VIELZWID are separate String columns. Each setter writes only its own
        ''' column, so keeping the pair consistent is up to the caller.
        ''' </summary>
        <System.ComponentModel.DisplayName("C01VIELZWEL")>
        Public Property P5AKTE_C01VIELZWEL As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_C01VIELZWELColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_C01VIELZWELColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' C01VIELZWID is String, so leading zeros or other formatting in the value are kept
        ''' exactly as assigned.
        ''' </summary>
        <System.ComponentModel.DisplayName("C01VIELZWID")>
        Public Property P5AKTE_C01VIELZWID As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_C01VIELZWIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_C01VIELZWIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The Ä belongs to both the identifier and the column name. The file must be saved in an
        ''' encoding that keeps it; otherwise the property name and the DisplayName no longer match
        ''' the column.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property P5AKTE_DATUMÄN1 As Date
            Get
                ' The returned Date carries a time part. Comparing it with = against Today matches
                ' only if the stored time is exactly midnight.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMÄN1Column, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' The time component of value is kept; nothing here truncates it to the day.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMÄN1Column, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DATUMÄN1, DATUMÄN2 and DATUMÄN3 are three independent Date columns. Nothing here shifts
        ''' or orders them when one is set.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property P5AKTE_DATUMÄN2 As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMÄN2Column, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' DATUMÄN2 has the same Nothing-to-#1/1/0001# behaviour on assignment as the other
                ' Date setters.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMÄN2Column, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DATUMÄN3 is the third of the independent Date columns; no check here makes it later than
        ''' DATUMÄN1 or DATUMÄN2.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property P5AKTE_DATUMÄN3 As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMÄN3Column, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMÄN3Column, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DATUMZU is a Date column. Its getter cannot return Nothing, and its setter passes any
        ''' Date, including Date.MinValue, through unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMZU")>
        Public Property P5AKTE_DATUMZU As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMZUColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' Because value is a Date, a caller holding a Nullable(Of Date) must supply a
                ' concrete date, for example with GetValueOrDefault, before assigning; a missing
                ' value becomes #1/1/0001#.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATUMZUColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' DATVJ is typed String despite the DAT in its name. No conversion to or from Date takes
        ''' place in either accessor.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATVJ")>
        Public Property P5AKTE_DATVJ As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATVJColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_DATVJColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ERFVIELZW3BER and ERFVIELZW3ID are independent String columns. Setting one leaves the
        ''' other as it was.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW3BER")>
        Public Property P5AKTE_ERFVIELZW3BER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERFVIELZW3BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERFVIELZW3BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ERFVIELZW3ID stores text, so comparisons with other ID values are string comparisons,
        ''' not numeric ones.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERFVIELZW3ID")>
        Public Property P5AKTE_ERFVIELZW3ID As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERFVIELZW3IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERFVIELZW3IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ERGDAT1ID is a String column, not a Date. Its getter returns the stored text without
        ''' interpretation.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDAT1ID")>
        Public Property P5AKTE_ERGDAT1ID As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERGDAT1IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERGDAT1IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ERGDAT2ID is a separate String column from ERGDAT1ID; neither accessor reads or writes
        ''' the other.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDAT2ID")>
        Public Property P5AKTE_ERGDAT2ID As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERGDAT2IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_ERGDAT2IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' GJBER is a plain String column, passed through without validation in both directions.
        ''' </summary>
        <System.ComponentModel.DisplayName("GJBER")>
        Public Property P5AKTE_GJBER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_GJBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_GJBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' HAKTE is stored as Short, not Boolean, so any value from -32768 through 32767 passes
        ''' through unchecked.
        ''' </summary>
        <System.ComponentModel.DisplayName("HAKTE")>
        Public Property P5AKTE_HAKTE As Short
            Get
                ' CBool on this Short gives False only for 0, so stored values such as 2 and -1
                ' both read as True when converted that way.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_HAKTEColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
            End Get
            Set(ByVal value As Short)
                ' In VB, CShort(True) is -1, not 1. Writing a Boolean flag here with CShort stores
                ' -1, and a reader that expects 1 will not match.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_HAKTEColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' HERKUNFT is a String column. Whatever is assigned, including Nothing, is forwarded
        ''' unchanged to the base Set.
        ''' </summary>
        <System.ComponentModel.DisplayName("HERKUNFT")>
        Public Property P5AKTE_HERKUNFT As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_HERKUNFTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_HERKUNFTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KLASSMRLEIT follows the same String pattern, with no length limit enforced in this
        ''' accessor.
        ''' </summary>
        <System.ComponentModel.DisplayName("KLASSMRLEIT")>
        Public Property P5AKTE_KLASSMRLEIT As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_KLASSMRLEITColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_KLASSMRLEITColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' LAGORT is a String and LAGORTDAT is a separate Date column. Setting the location does
        ''' not stamp the date.
        ''' </summary>
        <System.ComponentModel.DisplayName("LAGORT")>
        Public Property P5AKTE_LAGORT As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_LAGORTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The setter writes LAGORT alone. A caller that needs LAGORTDAT updated as well
                ' must assign it in a separate statement.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_LAGORTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' LAGORTDAT has its own column object. Neither of its accessors reads LAGORT, so the two
        ''' can be set in either order.
        ''' </summary>
        <System.ComponentModel.DisplayName("LAGORTDAT")>
        Public Property P5AKTE_LAGORTDAT As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_LAGORTDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_LAGORTDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' MASKBEZ is a String column with no checks in either accessor.
        ''' </summary>
        <System.ComponentModel.DisplayName("MASKBEZ")>
        Public Property P5AKTE_MASKBEZ As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_MASKBEZColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_MASKBEZColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' NAMEAGAN is a String column. Text is stored as given, including leading or trailing
        ''' spaces.
        ''' </summary>
        <System.ComponentModel.DisplayName("NAMEAGAN")>
        Public Property P5AKTE_NAMEAGAN As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_NAMEAGANColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_NAMEAGANColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PKEY is read and written like every other column here. This setter does not block
        ''' changes to it or look for the same value in other rows.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property P5AKTE_PKEY As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PRIOANZ is Long, but PRIOANZMAN below is Short. Copying a value from this property into
        ''' that one narrows it and fails above 32767.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRIOANZ")>
        Public Property P5AKTE_PRIOANZ As Long
            Get
                ' PRIOANZ returns Long. A value such as 40000 fits here but would overflow if
                ' narrowed into PRIOANZMAN with CShort.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOANZColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
            End Get
            Set(ByVal value As Long)
                ' An Integer or Short argument widens to Long implicitly, so values from
                ' PRIOANZMAN copy into this column without loss.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOANZColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' This Short column keeps the -32768 through 32767 range even though its sibling PRIOANZ
        ''' is Long.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRIOANZMAN")>
        Public Property P5AKTE_PRIOANZMAN As Short
            Get
                ' The Short result widens into Long without a cast. For example, copying 120S into
                ' PRIOANZ stores 120L.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOANZMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
            End Get
            Set(ByVal value As Short)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOANZMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' PRIOAZISUZ is Short as well, so its range matches PRIOANZMAN rather than PRIOANZ.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRIOAZISUZ")>
        Public Property P5AKTE_PRIOAZISUZ As Short
            Get
                ' PRIOAZISUZ is an independent Short column; setting it does not change PRIOANZ or
                ' PRIOANZMAN.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOAZISUZColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
            End Get
            Set(ByVal value As Short)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOAZISUZColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' PRIOBLGVRHBER is a String column passed through unchanged in both accessors.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRIOBLGVRHBER")>
        Public Property P5AKTE_PRIOBLGVRHBER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOBLGVRHBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOBLGVRHBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PRIOTEILBER is a String column; no check ties its content to any of the PRIO numeric
        ''' columns.
        ''' </summary>
        <System.ComponentModel.DisplayName("PRIOTEILBER")>
        Public Property P5AKTE_PRIOTEILBER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOTEILBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_PRIOTEILBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' SENIOANZ is Long, and SENIOANZMAN below is Short. This is the same width mismatch as the
        ''' PRIO pair above.
        ''' </summary>
        <System.ComponentModel.DisplayName("SENIOANZ")>
        Public Property P5AKTE_SENIOANZ As Long
            Get
                ' SENIOANZ holds Long values. Copying 70000 into SENIOANZMAN with CShort raises
                ' OverflowException, while 300 copies safely.
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_SENIOANZColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
            End Get
            Set(ByVal value As Long)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_SENIOANZColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
            End Set
        End Property

        ''' <summary>
        ''' SENIOANZMAN is Short. A value read from it widens into SENIOANZ without a cast or any
        ''' loss.
        ''' </summary>
        <System.ComponentModel.DisplayName("SENIOANZMAN")>
        Public Property P5AKTE_SENIOANZMAN As Short
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_SENIOANZMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
            End Get
            Set(ByVal value As Short)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_SENIOANZMANColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' SENIOSTBER is a String column with no checks in this accessor.
        ''' </summary>
        <System.ComponentModel.DisplayName("SENIOSTBER")>
        Public Property P5AKTE_SENIOSTBER As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_SENIOSTBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_SENIOSTBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STANDORT and STANDORTDAT are separate columns. Assigning a new location leaves the date
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("STANDORT")>
        Public Property P5AKTE_STANDORT As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STANDORTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Only the STANDORT column object reaches the base Set. STANDORTDAT has to be
                ' assigned separately when the two must agree.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STANDORTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STANDORTDAT is a Date column independent of STANDORT. Assigning Nothing stores
        ''' #1/1/0001#, and its time part is kept as given.
        ''' </summary>
        <System.ComponentModel.DisplayName("STANDORTDAT")>
        Public Property P5AKTE_STANDORTDAT As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STANDORTDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STANDORTDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUSAKTDAT and STATUSSACHDAT are independent Date columns. Neither setter touches the
        ''' other.
        ''' </summary>
        <System.ComponentModel.DisplayName("STATUSAKTDAT")>
        Public Property P5AKTE_STATUSAKTDAT As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STATUSAKTDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' The STATUSAKTDAT setter passes value through as given, with no check that it
                ' comes before or after STATUSSACHDAT.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STATUSAKTDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUSSACHDAT is the last Date column here. Like the others, its getter returns a
        ''' concrete Date and its setter accepts any Date, including Date.MinValue.
        ''' </summary>
        <System.ComponentModel.DisplayName("STATUSSACHDAT")>
        Public Property P5AKTE_STATUSSACHDAT As Date
            Get
                Return MyBase.Get(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STATUSSACHDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' This setter, like every accessor in the region, reaches the column through
                ' Me._container, so a row view whose container is not a P5AKTEView fails here as
                ' well.
                MyBase.Set(DirectCast(DirectCast(Me._container, P5AKTEView).P5AKTE_STATUSSACHDATColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
            End Set
        End Property

#End Region 'Properties

    End Class

End Class
End Namespace

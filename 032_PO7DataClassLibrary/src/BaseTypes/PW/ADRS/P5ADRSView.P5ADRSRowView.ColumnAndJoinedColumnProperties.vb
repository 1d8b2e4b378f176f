' Gives each row of a P5ADRSView typed, named properties over the view's columns. Every getter and
' setter follows the same path. It takes the row's _container and casts it to P5ADRSView. It reads
' the matching ...Column member and casts that to ModelColumn(Of T) for the property's type. It
' then hands the column to the Get or Set inherited from ModelRowView. The row holds no column
' objects here; rows whose _container is the same view go through the same column members. The
' properties fall into two sets: base columns, shown without their P5ADRS_ prefix, and the joined
' groups BABREDE, BULA, GESCHLECHT and LANDSL. A row must have a P5ADRSView as _container before
' any property is touched, or the casts or member access throw.
Namespace BaseTypes.PW.ADRS
Partial Public Class [P5ADRSView]
  Inherits ObroFen.Data.Specialized.ModelView

#Region "LAYERED CLASS: Definition of 'row-view' class for P5ADRSView"
  Partial Public Class P5ADRSRowView
    Inherits ObroFen.Data.ModelRowView

#Region "COLUMN ACCESSORS FOR ORIGINAL COLUMNS"

#Region "COLUMN ACCESSOR FOR 'P5ADRS_P22ADRSBER'"
    ''' <summary>
    ''' DisplayNameAttribute is what TypeDescriptor-based consumers such as PropertyGrid and
    ''' data-bound grid headers read. For the base columns it is the property name minus the P5ADRS_
    ''' prefix, so a header reading P22ADRSBER belongs to P5ADRS_P22ADRSBER in code. Renaming the
    ''' property leaves the shown name unchanged unless this string is changed as well.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("P22ADRSBER")> _
Public Property [P5ADRS_P22ADRSBER]() As String
      Get
        ' Every read makes two casts. The first casts _container to P5ADRSView to reach this
        ' column member. The second casts the column to ModelColumn(Of String), so the generic Get
        ' is bound at compile time and returns a String. If _container is Nothing, the member
        ' access throws NullReferenceException. If _container holds some other view type,
        ' DirectCast throws InvalidCastException.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P22ADRSBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' The setter passes value straight to the inherited Set with the same typed column and
        ' adds no checks of its own. A Nothing or empty string goes through exactly as given, so
        ' whatever Set enforces is the only rule applied to this column.
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P22ADRSBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_P22ADRSBER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_P22ANSVORBER'"
    <System.ComponentModel.DisplayNameAttribute("P22ANSVORBER")> _
Public Property [P5ADRS_P22ANSVORBER]() As String
      Get
        ' DirectCast never converts, so the type argument here must be the one the view's
        ' P5ADRS_P22ANSVORBERColumn actually has. If that column had a different type argument,
        ' this line would compile but throw InvalidCastException at run time.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P22ANSVORBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' Getter and setter must name the same column member. Both casts target ModelColumn(Of
        ' String), so pointing this line at another String column would still compile. The
        ' property would then read one column and write a different one, with no error to show it.
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P22ANSVORBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_P22ANSVORBER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_P23BABREDEBER'"
    <System.ComponentModel.DisplayNameAttribute("P23BABREDEBER")> _
Public Property [P5ADRS_P23BABREDEBER]() As String
      Get
        ' The column is looked up through the view on every call instead of being kept in the row.
        ' Each read therefore uses whatever the view's P5ADRS_P23BABREDEBERColumn member returns
        ' at that moment.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P23BABREDEBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P23BABREDEBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_P23BABREDEBER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_P23BANREDEBER'"
    ''' <summary>
    ''' The square brackets only escape the identifier and are not part of the name. Reflection,
    ''' binding by property name and DataMember strings all see P5ADRS_P23BANREDEBER without
    ''' brackets.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("P23BANREDEBER")> _
Public Property [P5ADRS_P23BANREDEBER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P23BANREDEBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P23BANREDEBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_P23BANREDEBER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_P23UIDBER'"
    <System.ComponentModel.DisplayNameAttribute("P23UIDBER")> _
Public Property [P5ADRS_P23UIDBER]() As String
      Get
        ' The property keeps no cached copy of the value. Each read calls Get again and reflects
        ' the view's current state for this row.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P23UIDBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_P23UIDBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_P23UIDBER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_PERBEZ'"
    <System.ComponentModel.DisplayNameAttribute("PERBEZ")> _
Public Property [P5ADRS_PERBEZ]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_PERBEZColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_PERBEZColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_PERBEZ'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_PKEY'"
    ''' <summary>
    ''' Like every accessor in this class, P5ADRS_PKEY has a public setter. Nothing in this property
    ''' makes it read-only, so any code holding the row can write it through Set.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("PKEY")> _
Public Property [P5ADRS_PKEY]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_PKEY'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_PLZ'"
    <System.ComponentModel.DisplayNameAttribute("PLZ")> _
Public Property [P5ADRS_PLZ]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_PLZColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_PLZColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_PLZ'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_POSTADR'"
    <System.ComponentModel.DisplayNameAttribute("POSTADR")> _
Public Property [P5ADRS_POSTADR]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_POSTADRColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_POSTADRColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_POSTADR'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_POSTFACH'"
    <System.ComponentModel.DisplayNameAttribute("POSTFACH")> _
Public Property [P5ADRS_POSTFACH]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_POSTFACHColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_POSTFACHColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_POSTFACH'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_RGTXINBWSL'"
    ''' <summary>
    ''' This is the first non-String column. The property type and the cast target change together
    ''' to Short, and both must follow any change to the column's type. A Short holds -32768 to
    ''' 32767, so a caller converting 40000 to pass it here gets OverflowException before Set is
    ''' reached.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("RGTXINBWSL")> _
Public Property [P5ADRS_RGTXINBWSL]() As Short
      Get
        ' The value comes from Get on a ModelColumn(Of Short) and is returned as Short, so no
        ' widening, parsing or formatting happens in this property.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_RGTXINBWSLColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        ' Because value is a Short, a VB caller assigning Nothing passes 0. Through this property
        ' the column can only be given a number, never an empty value.
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_RGTXINBWSLColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_RGTXINBWSL'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_SATZTYP'"
    <System.ComponentModel.DisplayNameAttribute("SATZTYP")> _
Public Property [P5ADRS_SATZTYP]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_SATZTYPColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_SATZTYPColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_SATZTYP'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_SRECFBRIEF'"
    <System.ComponentModel.DisplayNameAttribute("SRECFBRIEF")> _
Public Property [P5ADRS_SRECFBRIEF]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_SRECFBRIEFColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_SRECFBRIEFColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_SRECFBRIEF'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_STANDDATUM'"
    ''' <summary>
    ''' Date is System.DateTime, so the property and the ModelColumn(Of Date) cast both work with
    ''' full date-and-time values, not date-only ones.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("STANDDATUM")> _
Public Property [P5ADRS_STANDDATUM]() As Date
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_STANDDATUMColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        ' A VB caller assigning Nothing to this Date property passes 1 January 0001 00:00:00. Set
        ' receives that as an ordinary date, because the setter has no way to mark the value as
        ' absent.
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_STANDDATUMColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_STANDDATUM'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_STATUS'"
    <System.ComponentModel.DisplayNameAttribute("STATUS")> _
Public Property [P5ADRS_STATUS]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_STATUSColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_STATUSColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_STATUS'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_STRASSE'"
    <System.ComponentModel.DisplayNameAttribute("STRASSE")> _
Public Property [P5ADRS_STRASSE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_STRASSEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_STRASSEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_STRASSE'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_TAXZHLZIEL'"
    ''' <summary>
    ''' Long is a signed 64-bit integer. A caller's Integer widens implicitly before Set runs, for
    ''' example 30 becomes 30L, so no overflow is possible on the way in.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("TAXZHLZIEL")> _
Public Property [P5ADRS_TAXZHLZIEL]() As Long
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_TAXZHLZIELColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_TAXZHLZIELColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_TAXZHLZIEL'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_TAXZHLZIELMAX'"
    ''' <summary>
    ''' P5ADRS_TAXZHLZIELMAX is Short while P5ADRS_TAXZHLZIEL is Long, so copying one into the other
    ''' narrows. A value such as 100000 fits the Long but throws OverflowException when converted
    ''' for this setter.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("TAXZHLZIELMAX")> _
Public Property [P5ADRS_TAXZHLZIELMAX]() As Short
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_TAXZHLZIELMAXColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_TAXZHLZIELMAXColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_TAXZHLZIELMAX'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_TAXZHLZIELRGDT'"
    <System.ComponentModel.DisplayNameAttribute("TAXZHLZIELRGDT")> _
Public Property [P5ADRS_TAXZHLZIELRGDT]() As Short
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_TAXZHLZIELRGDTColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_TAXZHLZIELRGDTColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_TAXZHLZIELRGDT'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_UNIFLD'"
    <System.ComponentModel.DisplayNameAttribute("UNIFLD")> _
Public Property [P5ADRS_UNIFLD]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_UNIFLDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_UNIFLDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_UNIFLD'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_USERÄN1'"
    ''' <summary>
    ''' The Ä is part of both the identifier and the display name, since VB accepts Unicode letters
    ''' in names. Code that finds this property or its column by string must use the same Ä
    ''' character; a spelling such as USERAEN1 will not match.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("USERÄN1")> _
Public Property [P5ADRS_USERÄN1]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERÄN1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERÄN1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_USERÄN1'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_USERÄN2'"
    <System.ComponentModel.DisplayNameAttribute("USERÄN2")> _
Public Property [P5ADRS_USERÄN2]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERÄN2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERÄN2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_USERÄN2'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_USERÄN3'"
    <System.ComponentModel.DisplayNameAttribute("USERÄN3")> _
Public Property [P5ADRS_USERÄN3]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERÄN3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERÄN3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_USERÄN3'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_USERZU'"
    <System.ComponentModel.DisplayNameAttribute("USERZU")> _
Public Property [P5ADRS_USERZU]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERZUColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_USERZUColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_USERZU'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_UZPRÄFIX'"
    ''' <summary>
    ''' The identifiers P5ADRS_UZPRÄFIX and P5ADRS_UZPRÄFIXColumn contain a non-ASCII letter. The
    ''' file's encoding must keep Ä intact, or these names no longer match the view's member and the
    ''' code stops compiling.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("UZPRÄFIX")> _
Public Property [P5ADRS_UZPRÄFIX]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_UZPRÄFIXColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_UZPRÄFIXColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_UZPRÄFIX'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VARIANTE'"
    <System.ComponentModel.DisplayNameAttribute("VARIANTE")> _
Public Property [P5ADRS_VARIANTE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VARIANTEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VARIANTEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VARIANTE'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL1BER'"
    ''' <summary>
    ''' The five P5ADRS_VIELZWMULTIEL...BER properties differ only in their digit, and each reads
    ''' its own column member on the view. Adding another one needs both a new view column and a new
    ''' accessor pair here.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("VIELZWMULTIEL1BER")> _
Public Property [P5ADRS_VIELZWMULTIEL1BER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL1BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL1BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL1BER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL2BER'"
    <System.ComponentModel.DisplayNameAttribute("VIELZWMULTIEL2BER")> _
Public Property [P5ADRS_VIELZWMULTIEL2BER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL2BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL2BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL2BER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL3BER'"
    <System.ComponentModel.DisplayNameAttribute("VIELZWMULTIEL3BER")> _
Public Property [P5ADRS_VIELZWMULTIEL3BER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL3BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL3BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL3BER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL4BER'"
    <System.ComponentModel.DisplayNameAttribute("VIELZWMULTIEL4BER")> _
Public Property [P5ADRS_VIELZWMULTIEL4BER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL4BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL4BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL4BER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL5BER'"
    <System.ComponentModel.DisplayNameAttribute("VIELZWMULTIEL5BER")> _
Public Property [P5ADRS_VIELZWMULTIEL5BER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL5BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIEL5BERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIEL5BER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIIDBER'"
    <System.ComponentModel.DisplayNameAttribute("VIELZWMULTIIDBER")> _
Public Property [P5ADRS_VIELZWMULTIIDBER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIIDBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VIELZWMULTIIDBERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VIELZWMULTIIDBER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VOLLMBEABER'"
    <System.ComponentModel.DisplayNameAttribute("VOLLMBEABER")> _
Public Property [P5ADRS_VOLLMBEABER]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VOLLMBEABERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VOLLMBEABERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VOLLMBEABER'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_VST'"
    ''' <summary>
    ''' P5ADRS_VST is a Short like P5ADRS_RGTXINBWSL, so the same range applies: values outside
    ''' -32768 to 32767 cannot be passed in. Assigning Nothing stores 0.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("VST")> _
Public Property [P5ADRS_VST]() As Short
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VSTColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_VSTColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_VST'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_WARNSTGR'"
    ''' <summary>
    ''' P5ADRS_WARNSTGR uses Long, the same as P5ADRS_TAXZHLZIEL. Reading it into an Integer
    ''' variable narrows and can overflow once the stored number exceeds Integer.MaxValue.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("WARNSTGR")> _
Public Property [P5ADRS_WARNSTGR]() As Long
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_WARNSTGRColumn, ObroFen.Data.Generic.ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_WARNSTGRColumn, ObroFen.Data.Generic.ModelColumn(Of Long)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_WARNSTGR'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_ZUSERINNBEZ'"
    <System.ComponentModel.DisplayNameAttribute("ZUSERINNBEZ")> _
Public Property [P5ADRS_ZUSERINNBEZ]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUSERINNBEZColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUSERINNBEZColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_ZUSERINNBEZ'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_ZUSERINNZEIT'"
    ''' <summary>
    ''' P5ADRS_ZUSERINNZEIT is Short, not Date, despite sitting beside other columns. The getter
    ''' returns a plain number, and no time conversion happens in this code.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("ZUSERINNZEIT")> _
Public Property [P5ADRS_ZUSERINNZEIT]() As Short
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUSERINNZEITColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUSERINNZEITColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_ZUSERINNZEIT'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_ZUWBLAND'"
    <System.ComponentModel.DisplayNameAttribute("ZUWBLAND")> _
Public Property [P5ADRS_ZUWBLAND]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWBLANDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWBLANDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_ZUWBLAND'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_ZUWNAME'"
    <System.ComponentModel.DisplayNameAttribute("ZUWNAME")> _
Public Property [P5ADRS_ZUWNAME]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_ZUWNAME'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_ZUWTITEL'"
    <System.ComponentModel.DisplayNameAttribute("ZUWTITEL")> _
Public Property [P5ADRS_ZUWTITEL]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWTITELColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWTITELColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_ZUWTITEL'

#Region "COLUMN ACCESSOR FOR 'P5ADRS_ZUWVORNAME'"
    <System.ComponentModel.DisplayNameAttribute("ZUWVORNAME")> _
Public Property [P5ADRS_ZUWVORNAME]() As String
      Get
        ' This is the last base-column getter. Like every one before it, it depends on the view
        ' exposing a member with exactly this name plus the Column suffix.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWVORNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).P5ADRS_ZUWVORNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSOR FOR 'P5ADRS_ZUWVORNAME'

#End Region 'COLUMN ACCESSORS FOR ORIGINAL COLUMNS

#Region "COLUMN ACCESSORS FOR JOINED COLUMNS"

#Region "COLUMN ACCESSORS FOR JOINED COLUMNS BABREDE"
    ''' <summary>
    ''' In the joined groups, display names do not follow the property names. The VALUE property is
    ''' shown as &lt;group&gt;_DESC, and VALUEDB is shown as the bare group name. For example, a
    ''' header reading BABREDE is BABREDE_VALUEDB in code, and BABREDE_DESC is BABREDE_VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BABREDE_DESC")> _
    Public Property [BABREDE_VALUE]() As String
      Get
        ' Joined columns are reached exactly like base columns, through a ...Column member of
        ' P5ADRSView cast to ModelColumn(Of String). The row does not treat them differently on
        ' read or write.
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' BABREDE_VALUEDB takes the plain group name as its display name. Lookups by display name
    ''' therefore land here, not on BABREDE_VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BABREDE")> _
    Public Property [BABREDE_VALUEDB]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' From VALUEFIC onward, the display name equals the property name. Only the VALUE and VALUEDB
    ''' members of a group have differing names.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BABREDE_VALUEFIC")> _
    Public Property [BABREDE_VALUEFIC]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' BABREDE_VALUEINFOCONDPARAM is typed String like every joined accessor, so its Get and Set
    ''' use ModelColumn(Of String) as well.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BABREDE_VALUEINFOCONDPARAM")> _
    Public Property [BABREDE_VALUEINFOCONDPARAM]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' BABREDE_VALUEQMODE closes the BABREDE group, which has five accessors: VALUE, VALUEDB,
    ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BABREDE_VALUEQMODE")> _
    Public Property [BABREDE_VALUEQMODE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BABREDE_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSORS FOR JOINED COLUMNS BABREDE

#Region "COLUMN ACCESSORS FOR JOINED COLUMNS BULA"
    ''' <summary>
    ''' BULA has the same five accessors and the same display rules as BABREDE, with BULA_VALUE
    ''' shown as BULA_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BULA_DESC")> _
    Public Property [BULA_VALUE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' BULA_VALUEDB is shown as BULA. A grid header of BULA therefore maps to this property, not to
    ''' BULA_VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("BULA")> _
    Public Property [BULA_VALUEDB]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("BULA_VALUEFIC")> _
    Public Property [BULA_VALUEFIC]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("BULA_VALUEINFOCONDPARAM")> _
    Public Property [BULA_VALUEINFOCONDPARAM]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("BULA_VALUEQMODE")> _
    Public Property [BULA_VALUEQMODE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).BULA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSORS FOR JOINED COLUMNS BULA

#Region "COLUMN ACCESSORS FOR JOINED COLUMNS GESCHLECHT"
    ''' <summary>
    ''' GESCHLECHT has eight accessors, adding VALUE1 to VALUE3 to the five found in the other
    ''' groups. GESCHLECHT_VALUE is shown as GESCHLECHT_DESC.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_DESC")> _
    Public Property [GESCHLECHT_VALUE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' GESCHLECHT_VALUE1, GESCHLECHT_VALUE2 and GESCHLECHT_VALUE3 keep their property names as
    ''' display names, and each reads its own view column.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_VALUE1")> _
    Public Property [GESCHLECHT_VALUE1]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_VALUE2")> _
    Public Property [GESCHLECHT_VALUE2]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_VALUE3")> _
    Public Property [GESCHLECHT_VALUE3]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' As in the other groups, GESCHLECHT_VALUEDB is shown under the bare name GESCHLECHT.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT")> _
    Public Property [GESCHLECHT_VALUEDB]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_VALUEFIC")> _
    Public Property [GESCHLECHT_VALUEFIC]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_VALUEINFOCONDPARAM")> _
    Public Property [GESCHLECHT_VALUEINFOCONDPARAM]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayNameAttribute("GESCHLECHT_VALUEQMODE")> _
    Public Property [GESCHLECHT_VALUEQMODE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).GESCHLECHT_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSORS FOR JOINED COLUMNS GESCHLECHT

#Region "COLUMN ACCESSORS FOR JOINED COLUMNS LANDSL"
    ''' <summary>
    ''' LANDSL has only the VALUE accessor, shown as LANDSL_DESC. It has no VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM or VALUEQMODE property here.
    ''' </summary>
    <System.ComponentModel.DisplayNameAttribute("LANDSL_DESC")> _
    Public Property [LANDSL_VALUE]() As String
      Get
        Return Me.Get(DirectCast(DirectCast(Me._container, P5ADRSView).LANDSL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' Writing a joined column goes through the same Set as a base column. Nothing in this
        ' property blocks the write or links it to any base column.
        Me.Set(DirectCast(DirectCast(Me._container, P5ADRSView).LANDSL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
#End Region 'COLUMN ACCESSORS FOR JOINED COLUMNS LANDSL

#End Region 'COLUMN ACCESSORS FOR JOINED COLUMNS

  End Class 'P5ADRSRowView
#End Region 'LAYERED CLASS: Definition of 'row-view' class for P5ADRSView

End Class 'P5ADRSView
End Namespace

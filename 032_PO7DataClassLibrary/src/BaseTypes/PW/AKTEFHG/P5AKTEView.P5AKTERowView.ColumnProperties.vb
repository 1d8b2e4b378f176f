' Gives typed, named access to the cells of two kinds of rows: rows of the USERDATAENIDBERTable
' nested inside P5AKTEView, and P5AKTERowView rows of the view itself. No property keeps state of
' its own. Each getter and setter casts the inherited _container field to the owning table or
' view, takes the matching column object from it, and hands that column to the base class Get(Of
' T) or Set(Of T). The container therefore supplies every column definition, and a row must be
' attached to a container of the expected type before any property is used. The view row
' properties also carry DisplayName attributes, so binding and grid tools show the bare column
' names.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG
Partial Public Class P5AKTEView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Partial Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow
      ''' <summary>
      ''' IDX is the only member of this row class not typed String. The Integer type argument fixes
      ''' what callers read and write, so a Long such as 3000000000, above Integer.MaxValue
      ''' 2147483647, fails with OverflowException when narrowed for assignment, before the setter
      ''' runs.
      ''' </summary>
      Public Property IDX As Integer
          Get
              ' CType narrows _container to the table type. A row held by a container of another
              ' type raises InvalidCastException here, and a Nothing container casts to Nothing,
              ' so the IDXColumn lookup then raises NullReferenceException.
              Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
              ' The column is fetched from the table again on every write instead of being cached
              ' in the row, so the row always uses whatever column object the table exposes at
              ' that moment.
              Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
      End Property
      ''' <summary>
      ''' ID opens the first of two parallel groups: ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB,
      ''' mirrored further down by VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Each
      ''' property reads and writes exactly one column property of the table, and all ten are
      ''' String.
      ''' </summary>
      Public Property ID As String
          Get
              Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
              ' The string is passed to Set exactly as given, including Nothing or an empty
              ' string, because no check or trimming happens in this property.
              Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
      End Property

      ''' <summary>
      ''' The empty parentheses after IDFIC are optional in VB and make it no different from ID
      ''' above; both declare a parameterless property.
      ''' </summary>
      Public Property IDFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' IDDB closes the ID group. Like its neighbours, it differs from them only in the column
      ''' property it takes from the table, so a copied block must have that name changed in both
      ''' the getter and the setter.
      ''' </summary>
      Public Property IDDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE opens the second group, which uses the same four suffixes as the ID group, each
      ''' mapped to its own VALUE-prefixed column.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' VB is case-insensitive, so the parameter value and the property VALUE share a name.
          ' Inside this Set block the name resolves to the parameter, which is why the call stores
          ' the assigned text instead of reading the property again.
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB closes the VALUE group and, like every member of this row class, uses a single
      ''' CType because the table's column property is passed straight to Get and Set.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class P5AKTERowView
    Inherits ObroFen.Data.ModelRowView
    ''' <summary>
    ''' The DisplayName string is the property name without the P5AKTE_ prefix. Consumers that go
    ''' through System.ComponentModel, such as property grids and data-bound column headers, show
    ''' this text instead of the member name, so renaming the property leaves captions unchanged
    ''' while editing the attribute changes them.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKFAMGRU")> _
    Public Property P5AKTE_AKFAMGRU() As String
      Get
        ' Two casts are needed. The inner CType narrows _container to P5AKTEView so its column
        ' property can be reached. The outer CType requires that column object to be a
        ' ModelColumn(Of String); an object of any other type fails at run time with
        ' InvalidCastException rather than being converted.
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMGRUColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        ' The setter must name the same column property as the getter. Pairing
        ' P5AKTE_AKFAMGRUColumn here with a different column in the getter would make reads and
        ' writes go to different columns.
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMGRUColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' AKFAMLEV is Long while its neighbour AKFAMGRU is String, so the type changes from property
    ''' to property. The declared property type, the Of T on Get or Set, and the ModelColumn(Of T)
    ''' cast all have to be changed together when one block is copied to make another.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKFAMLEV")> _
    Public Property P5AKTE_AKFAMLEV() As Long
      Get
        Return Me.Get(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMLEVColumn, ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMLEVColumn, ModelColumn(Of Long)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKFAMPARENT")> _
    Public Property P5AKTE_AKFAMPARENT() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMPARENTColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMPARENTColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' AKFAMPOSANF and AKFAMPOSANFUEBW below are both Long, and AKFAMSL and AKFAMSLUEBW are both
    ''' String, so each UEBW property keeps the value type of the property it sits beside.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKFAMPOSANF")> _
    Public Property P5AKTE_AKFAMPOSANF() As Long
      Get
        Return Me.Get(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFColumn, ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFColumn, ModelColumn(Of Long)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKFAMPOSANFUEBW")> _
    Public Property P5AKTE_AKFAMPOSANFUEBW() As Long
      Get
        Return Me.Get(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFUEBWColumn, ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFUEBWColumn, ModelColumn(Of Long)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKFAMREL")> _
    Public Property P5AKTE_AKFAMREL() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMRELColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMRELColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' AKFAMSL is String, so text is passed through unchanged, with no numeric conversion despite
    ''' the numeric neighbours above.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKFAMSL")> _
    Public Property P5AKTE_AKFAMSL() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMSLColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMSLColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKFAMSLUEBW")> _
    Public Property P5AKTE_AKFAMSLUEBW() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMSLUEBWColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMSLUEBWColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKFAMVG11")> _
    Public Property P5AKTE_AKFAMVG11() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMVG11Column, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKFAMVG11Column, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AKTY")> _
    Public Property P5AKTE_AKTY() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKTYColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_AKTYColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' ALTESUZ follows the same String pattern; only the column property taken from the view
    ''' differs from the neighbouring blocks.
    ''' </summary>
    <System.ComponentModel.DisplayName("ALTESUZ")> _
    Public Property P5AKTE_ALTESUZ() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ALTESUZColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ALTESUZColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' ALTPKEY is String, and the paired ALTPKEYDAT below is Date, so the two are set separately
    ''' and nothing here links their values.
    ''' </summary>
    <System.ComponentModel.DisplayName("ALTPKEY")> _
    Public Property P5AKTE_ALTPKEY() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ALTPKEYColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ALTPKEYColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so a caller who assigns Nothing passes the default Date, midnight on 1
    ''' January of year 1 (Date.MinValue). Nothing here tells that value apart from a missing one,
    ''' so code that needs to do so must check around these properties.
    ''' </summary>
    <System.ComponentModel.DisplayName("ALTPKEYDAT")> _
    Public Property P5AKTE_ALTPKEYDAT() As Date
      Get
        ' The getter returns a Date, never Nothing. For example, in VB a test such as d = Nothing
        ' on the result is true only when the stored value equals Date.MinValue.
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_ALTPKEYDATColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_ALTPKEYDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    ''' <summary>
    ''' ANSICHTC01 is Long but ANSICHTC07 below is Integer despite the similar names. A value of
    ''' 3000000000 fits C01, while C07 accepts at most 2147483647.
    ''' </summary>
    <System.ComponentModel.DisplayName("ANSICHTC01")> _
    Public Property P5AKTE_ANSICHTC01() As Long
      Get
        Return Me.Get(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_ANSICHTC01Column, ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_ANSICHTC01Column, ModelColumn(Of Long)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ANSICHTC07")> _
    Public Property P5AKTE_ANSICHTC07() As Integer
      Get
        ' The Integer type argument here must match the ModelColumn(Of Integer) cast. If the
        ' view's column object holds another type, this cast fails with InvalidCastException on
        ' the first read.
        Return Me.Get(Of Integer)(CType(CType(_container, P5AKTEView).P5AKTE_ANSICHTC07Column, ModelColumn(Of Integer)))
      End Get
      Set(ByVal value As Integer)
        Me.Set(Of Integer)(CType(CType(_container, P5AKTEView).P5AKTE_ANSICHTC07Column, ModelColumn(Of Integer)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ANTEILBER")> _
    Public Property P5AKTE_ANTEILBER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ANTEILBERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ANTEILBERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Short holds only -32768 to 32767. Converting an Integer 40000 for this setter with CShort
    ''' raises OverflowException before Set is ever reached.
    ''' </summary>
    <System.ComponentModel.DisplayName("ANTFAKMAN")> _
    Public Property P5AKTE_ANTFAKMAN() As Short
      Get
        Return Me.Get(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_ANTFAKMANColumn, ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_ANTFAKMANColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AUFTRDAT")> _
    Public Property P5AKTE_AUFTRDAT() As Date
      Get
        ' AUFTRDAT reads a Date through the same double cast, so the Date.MinValue rule of the
        ' DAT-named properties applies here too.
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_AUFTRDATColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_AUFTRDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    ''' <summary>
    ''' BENDATUMBER is typed String, so any date-like content is stored and returned as text with no
    ''' parsing in this property.
    ''' </summary>
    <System.ComponentModel.DisplayName("BENDATUMBER")> _
    Public Property P5AKTE_BENDATUMBER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_BENDATUMBERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_BENDATUMBERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' BETEILNMAN is Short, like ANTFAKMAN, so it has the same -32768 to 32767 range and the same
    ''' overflow on narrowing.
    ''' </summary>
    <System.ComponentModel.DisplayName("BETEILNMAN")> _
    Public Property P5AKTE_BETEILNMAN() As Short
      Get
        Return Me.Get(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_BETEILNMANColumn, ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_BETEILNMANColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    ''' <summary>
    ''' C01VIELZWEL and C01VIELZWID below are a String pair with matching display names; each maps
    ''' to its own column of the view.
    ''' </summary>
    <System.ComponentModel.DisplayName("C01VIELZWEL")> _
    Public Property P5AKTE_C01VIELZWEL() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_C01VIELZWELColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_C01VIELZWELColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("C01VIELZWID")> _
    Public Property P5AKTE_C01VIELZWID() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_C01VIELZWIDColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_C01VIELZWIDColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The identifier contains the letter Ä, which VB accepts in names. The property, its column
    ''' property and the DisplayName all use that spelling, so the file's encoding has to keep the
    ''' character intact.
    ''' </summary>
    <System.ComponentModel.DisplayName("DATUMÄN1")> _
    Public Property P5AKTE_DATUMÄN1() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMÄN1Column, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMÄN1Column, ModelColumn(Of Date)), value)
      End Set
    End Property

    ''' <summary>
    ''' DATUMÄN1 to DATUMÄN3 are three separate Date columns handled identically; writing one leaves
    ''' the other two untouched.
    ''' </summary>
    <System.ComponentModel.DisplayName("DATUMÄN2")> _
    Public Property P5AKTE_DATUMÄN2() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMÄN2Column, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMÄN2Column, ModelColumn(Of Date)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("DATUMÄN3")> _
    Public Property P5AKTE_DATUMÄN3() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMÄN3Column, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMÄN3Column, ModelColumn(Of Date)), value)
      End Set
    End Property

    ''' <summary>
    ''' DATUMZU is also Date, so an unset date again shows up as Date.MinValue rather than Nothing.
    ''' </summary>
    <System.ComponentModel.DisplayName("DATUMZU")> _
    Public Property P5AKTE_DATUMZU() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMZUColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_DATUMZUColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    ''' <summary>
    ''' DATVJ is typed String, unlike the Date-typed DAT properties around it, so it passes text
    ''' through without any date conversion.
    ''' </summary>
    <System.ComponentModel.DisplayName("DATVJ")> _
    Public Property P5AKTE_DATVJ() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_DATVJColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_DATVJColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' ERFVIELZW3BER and ERFVIELZW3ID are a String pair like the C01VIELZW pair above, each tied to
    ''' its own column.
    ''' </summary>
    <System.ComponentModel.DisplayName("ERFVIELZW3BER")> _
    Public Property P5AKTE_ERFVIELZW3BER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3BERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3BERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ERFVIELZW3ID")> _
    Public Property P5AKTE_ERFVIELZW3ID() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3IDColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3IDColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' ERGDAT1ID and ERGDAT2ID are String despite the DAT in their names, so values are stored as
    ''' given.
    ''' </summary>
    <System.ComponentModel.DisplayName("ERGDAT1ID")> _
    Public Property P5AKTE_ERGDAT1ID() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERGDAT1IDColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERGDAT1IDColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ERGDAT2ID")> _
    Public Property P5AKTE_ERGDAT2ID() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERGDAT2IDColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ERGDAT2IDColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("GJBER")> _
    Public Property P5AKTE_GJBER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_GJBERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_GJBERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' HAKTE is Short, with the same narrowing limits as the other Short properties.
    ''' </summary>
    <System.ComponentModel.DisplayName("HAKTE")> _
    Public Property P5AKTE_HAKTE() As Short
      Get
        Return Me.Get(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_HAKTEColumn, ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_HAKTEColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("HERKUNFT")> _
    Public Property P5AKTE_HERKUNFT() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_HERKUNFTColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_HERKUNFTColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRLEIT")> _
    Public Property P5AKTE_KLASSMRLEIT() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_KLASSMRLEITColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_KLASSMRLEITColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("LAGORT")> _
    Public Property P5AKTE_LAGORT() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_LAGORTColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_LAGORTColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' LAGORTDAT is the Date beside the String LAGORT. The two properties are independent, so
    ''' updating one does not update the other.
    ''' </summary>
    <System.ComponentModel.DisplayName("LAGORTDAT")> _
    Public Property P5AKTE_LAGORTDAT() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_LAGORTDATColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_LAGORTDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MASKBEZ")> _
    Public Property P5AKTE_MASKBEZ() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_MASKBEZColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_MASKBEZColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("NAMEAGAN")> _
    Public Property P5AKTE_NAMEAGAN() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_NAMEAGANColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_NAMEAGANColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' PKEY is String and, like every property here, is read straight from its column each time
    ''' with no caching in the row view.
    ''' </summary>
    <System.ComponentModel.DisplayName("PKEY")> _
    Public Property P5AKTE_PKEY() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_PKEYColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_PKEYColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' PRIOANZ is Long while PRIOANZMAN below is Short. Copying 50000 from PRIOANZ into PRIOANZMAN
    ''' requires narrowing and overflows, since Short stops at 32767.
    ''' </summary>
    <System.ComponentModel.DisplayName("PRIOANZ")> _
    Public Property P5AKTE_PRIOANZ() As Long
      Get
        Return Me.Get(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOANZColumn, ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOANZColumn, ModelColumn(Of Long)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRIOANZMAN")> _
    Public Property P5AKTE_PRIOANZMAN() As Short
      Get
        Return Me.Get(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOANZMANColumn, ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOANZMANColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    ''' <summary>
    ''' PRIOAZISUZ is Short as well, so values above 32767 must be rejected before the setter.
    ''' </summary>
    <System.ComponentModel.DisplayName("PRIOAZISUZ")> _
    Public Property P5AKTE_PRIOAZISUZ() As Short
      Get
        Return Me.Get(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOAZISUZColumn, ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOAZISUZColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRIOBLGVRHBER")> _
    Public Property P5AKTE_PRIOBLGVRHBER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOBLGVRHBERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOBLGVRHBERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRIOTEILBER")> _
    Public Property P5AKTE_PRIOTEILBER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOTEILBERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_PRIOTEILBERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' SENIOANZ and SENIOANZMAN repeat the Long and Short split of PRIOANZ and PRIOANZMAN, with the
    ''' same overflow rule when narrowing.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOANZ")> _
    Public Property P5AKTE_SENIOANZ() As Long
      Get
        Return Me.Get(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_SENIOANZColumn, ModelColumn(Of Long)))
      End Get
      Set(ByVal value As Long)
        Me.Set(Of Long)(CType(CType(_container, P5AKTEView).P5AKTE_SENIOANZColumn, ModelColumn(Of Long)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("SENIOANZMAN")> _
    Public Property P5AKTE_SENIOANZMAN() As Short
      Get
        Return Me.Get(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_SENIOANZMANColumn, ModelColumn(Of Short)))
      End Get
      Set(ByVal value As Short)
        Me.Set(Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_SENIOANZMANColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("SENIOSTBER")> _
    Public Property P5AKTE_SENIOSTBER() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_SENIOSTBERColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_SENIOSTBERColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' STANDORT is String, and STANDORTDAT below is its separate Date column, set independently.
    ''' </summary>
    <System.ComponentModel.DisplayName("STANDORT")> _
    Public Property P5AKTE_STANDORT() As String
      Get
        Return Me.Get(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_STANDORTColumn, ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(CType(_container, P5AKTEView).P5AKTE_STANDORTColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("STANDORTDAT")> _
    Public Property P5AKTE_STANDORTDAT() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STANDORTDATColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STANDORTDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    ''' <summary>
    ''' STATUSAKTDAT and STATUSSACHDAT are separate Date columns, each defaulting to Date.MinValue
    ''' when assigned Nothing.
    ''' </summary>
    <System.ComponentModel.DisplayName("STATUSAKTDAT")> _
    Public Property P5AKTE_STATUSAKTDAT() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSAKTDATColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSAKTDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("STATUSSACHDAT")> _
    Public Property P5AKTE_STATUSSACHDAT() As Date
      Get
        Return Me.Get(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSSACHDATColumn, ModelColumn(Of Date)))
      End Get
      Set(ByVal value As Date)
        ' This last setter also casts _container on every call, so a row view detached from a
        ' P5AKTEView fails on write just as it does on read.
        Me.Set(Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSSACHDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property
  End Class

End Class
End Namespace

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Enumerations
Imports ObroFen.Dictionaries
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.Generic
Imports ObroFen.Common
Imports ObroFen.Exceptions

Namespace BaseTypes.P6.K083

  Partial Public Class K083View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column fields"

    ''' <summary>
    ''' Each view column field mirrors one table column under the name K083_ plus the column name.
    ''' The fields are assigned in CreateColumns, not in the constructors.
    ''' </summary>
    Protected _K083_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Each view field has two equal type arguments, here DateTime and DateTime, and wraps a
    ''' K083Table column with the single type argument DateTime. DATUMÄN1 to DATUMÄN3 and DATUMZU
    ''' are the view's four DateTime columns. All the others are String, except the two Integer
    ''' columns declared below.
    ''' </summary>
    Protected _K083_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K083_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K083_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K083_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    ''' <summary>
    ''' KEINERUNDUNG and KEINZUSCHL are the only Integer columns. They match the Integer fields of
    ''' the same names in K083Table and the Integer properties of K083Row and K083RowView.
    ''' </summary>
    Protected _K083_KEINERUNDUNGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K083_KEINZUSCHLColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' CreateColumns binds this field to K083Table.PKEYColumn, the one table column created with
    ''' IsPKey set. The view column itself is built without that flag, using only its name and the
    ''' table column.
    ''' </summary>
    Protected _K083_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The four RT_FIPASPR pairs are numbered 1 to 4. Here and in CreateColumns the BEZEICHNUNG
    ''' fields form one block that comes before the ID fields. K083Table instead declares and adds
    ''' each ID directly before the BEZEICHNUNG of the same number.
    ''' </summary>
    Protected _K083_RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' TEXTEL01 to TEXTEL05 keep the same order in the view as in the table, because their
    ''' two-digit suffixes sort alphabetically in numeric order.
    ''' </summary>
    Protected _K083_TEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_TEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_TEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_TEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_TEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' USERÄN1 to USERÄN3 and USERZU are String columns. Their DateTime partners DATUMÄN1 to
    ''' DATUMÄN3 and DATUMZU sit apart from them in the view, while K083Table places each date
    ''' column directly before its user column.
    ''' </summary>
    Protected _K083_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K083_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "Constructors (1+1)"

    ''' <summary>
    ''' Builds a new K083Table for the document, including its child tables and relations, and views
    ''' it.
    ''' </summary>
    Public Sub New(document As PO7DataClassLibrary.BaseTypes.P6.K083.K083Document)
      ' Because a call to Me.New must be the first statement in a constructor, the table is
      ' created inside the argument itself. The document goes only to the K083Table constructor.
      ' This view then receives the finished table through the overload that takes a K083Table, so
      ' both paths end in the same base call with the name "K083".
      Me.New(New K083Table(document))
    End Sub

    ''' <summary>
    ''' All constructors pass "K083", which CreateColumns uses to find the table.
    ''' </summary>
    Public Sub New(mt As K083Table)
      ' The table is handed to the base class unchanged. CreateColumns later reads it back from
      ' _tables under "K083" and casts it to K083Table. That cast holds on this path because the
      ' parameter is already typed K083Table.
      MyBase.New("K083", mt)
    End Sub

    ''' <summary>
    ''' This overload and the next one take a parent row and a relation instead of a table, and pass
    ''' both to the base class as they are. CreateColumns still needs a K083Table stored under
    ''' "K083" in _tables, whatever the base class does with these arguments.
    ''' </summary>
    Public Sub New(parentRow As K083RowView, relation As ModelRelation)
      MyBase.New("K083", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, except that the parent is a K083Table.K083Row instead of a
    ''' K083RowView.
    ''' </summary>
    Public Sub New(parentRow As K083Table.K083Row, relation As ModelRelation)
      MyBase.New("K083", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Every _K083_ field is assigned only here, so each K083_…Column property returns Nothing
    ''' until this override has run. Each view column is created with a reference to its table
    ''' column, not only a name. That ties the view to the K083Table instance found in _tables when
    ''' this method runs.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' "K083" must match the name passed to MyBase.New in every constructor of this view. The
      ' DirectCast expects a K083Table under that name.
      Dim _tab As K083Table = DirectCast(Me._tables.Value("K083"), K083Table)
      ' Each view column is bound to its table column by passing that column object, under the
      ' table column name with a K083_ prefix. The columns are added in alphabetical order, not in
      ' table order.
      Me._K083_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K083_BEZEICHNUNG", _tab.BEZEICHNUNGColumn)
      ' Each Add uses the field assigned just before it, so the field and the entry in Columns are
      ' the same object. If a field were replaced later, Columns would still hold the old object
      ' while the property returned the new one.
      Me.Columns.Add(Me._K083_BEZEICHNUNGColumn)
      ' The view column is named "K083_DATUMÄN1", while the table column it wraps, reached as
      ' _tab.DATUMÄN1Column, is named "DATUMÄN1". The prefix exists only on the view side.
      Me._K083_DATUMÄN1Column = New ModelColumn(Of System.DateTime, System.DateTime)("K083_DATUMÄN1", _tab.DATUMÄN1Column)
      Me.Columns.Add(Me._K083_DATUMÄN1Column)
      Me._K083_DATUMÄN2Column = New ModelColumn(Of System.DateTime, System.DateTime)("K083_DATUMÄN2", _tab.DATUMÄN2Column)
      Me.Columns.Add(Me._K083_DATUMÄN2Column)
      Me._K083_DATUMÄN3Column = New ModelColumn(Of System.DateTime, System.DateTime)("K083_DATUMÄN3", _tab.DATUMÄN3Column)
      Me.Columns.Add(Me._K083_DATUMÄN3Column)
      Me._K083_DATUMZUColumn = New ModelColumn(Of System.DateTime, System.DateTime)("K083_DATUMZU", _tab.DATUMZUColumn)
      Me.Columns.Add(Me._K083_DATUMZUColumn)
      ' In alphabetical order the two Integer columns come right after DATUMZU, as entries 6 and 7
      ' of the view's 25.
      Me._K083_KEINERUNDUNGColumn = New ModelColumn(Of Integer, Integer)("K083_KEINERUNDUNG", _tab.KEINERUNDUNGColumn)
      Me.Columns.Add(Me._K083_KEINERUNDUNGColumn)
      Me._K083_KEINZUSCHLColumn = New ModelColumn(Of Integer, Integer)("K083_KEINZUSCHL", _tab.KEINZUSCHLColumn)
      Me.Columns.Add(Me._K083_KEINZUSCHLColumn)
      ' Because of the alphabetical order, PKEY is entry 8 of the view's 25 columns, although
      ' K083Table.AddColumns adds it first. Code that picks columns by position therefore gets
      ' different columns from the view and from the table at the same position.
      Me._K083_PKEYColumn = New ModelColumn(Of String, String)("K083_PKEY", _tab.PKEYColumn)
      Me.Columns.Add(Me._K083_PKEYColumn)
      ' "B" sorts before "I", so RT_FIPASPRBEZEICHNUNG1 to 4 become entries 9 to 12 and
      ' RT_FIPASPRID1 to 4 become entries 13 to 16. In the table the same eight columns alternate
      ' ID, BEZEICHNUNG for each number.
      Me._K083_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRBEZEICHNUNG1", _tab.RT_FIPASPRBEZEICHNUNG1Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRBEZEICHNUNG1Column)
      Me._K083_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRBEZEICHNUNG2", _tab.RT_FIPASPRBEZEICHNUNG2Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRBEZEICHNUNG2Column)
      Me._K083_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRBEZEICHNUNG3", _tab.RT_FIPASPRBEZEICHNUNG3Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRBEZEICHNUNG3Column)
      Me._K083_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRBEZEICHNUNG4", _tab.RT_FIPASPRBEZEICHNUNG4Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRBEZEICHNUNG4Column)
      Me._K083_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRID1", _tab.RT_FIPASPRID1Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRID1Column)
      Me._K083_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRID2", _tab.RT_FIPASPRID2Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRID2Column)
      Me._K083_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRID3", _tab.RT_FIPASPRID3Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRID3Column)
      Me._K083_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("K083_RT_FIPASPRID4", _tab.RT_FIPASPRID4Column)
      Me.Columns.Add(Me._K083_RT_FIPASPRID4Column)
      ' TEXTEL01 to TEXTEL05 are entries 17 to 21 of the view.
      Me._K083_TEXTEL01Column = New ModelColumn(Of String, String)("K083_TEXTEL01", _tab.TEXTEL01Column)
      Me.Columns.Add(Me._K083_TEXTEL01Column)
      Me._K083_TEXTEL02Column = New ModelColumn(Of String, String)("K083_TEXTEL02", _tab.TEXTEL02Column)
      Me.Columns.Add(Me._K083_TEXTEL02Column)
      Me._K083_TEXTEL03Column = New ModelColumn(Of String, String)("K083_TEXTEL03", _tab.TEXTEL03Column)
      Me.Columns.Add(Me._K083_TEXTEL03Column)
      Me._K083_TEXTEL04Column = New ModelColumn(Of String, String)("K083_TEXTEL04", _tab.TEXTEL04Column)
      Me.Columns.Add(Me._K083_TEXTEL04Column)
      Me._K083_TEXTEL05Column = New ModelColumn(Of String, String)("K083_TEXTEL05", _tab.TEXTEL05Column)
      Me.Columns.Add(Me._K083_TEXTEL05Column)
      ' USERÄN1 to USERÄN3 and USERZU end the list as entries 22 to 25.
      Me._K083_USERÄN1Column = New ModelColumn(Of String, String)("K083_USERÄN1", _tab.USERÄN1Column)
      Me.Columns.Add(Me._K083_USERÄN1Column)
      Me._K083_USERÄN2Column = New ModelColumn(Of String, String)("K083_USERÄN2", _tab.USERÄN2Column)
      Me.Columns.Add(Me._K083_USERÄN2Column)
      Me._K083_USERÄN3Column = New ModelColumn(Of String, String)("K083_USERÄN3", _tab.USERÄN3Column)
      Me.Columns.Add(Me._K083_USERÄN3Column)
      ' This is the 25th Add, the same count as in K083Table.AddColumns. A new table column
      ' appears in the view only after it gets its own field, assignment, Add and property here,
      ' because this method does not loop over the table's columns.
      Me._K083_USERZUColumn = New ModelColumn(Of String, String)("K083_USERZU", _tab.USERZUColumn)
      Me.Columns.Add(Me._K083_USERZUColumn)
    End Sub

    ''' <summary>
    ''' Each of the 25 K083_…Column properties returns its field unchanged. K083RowView passes these
    ''' properties to Get and Set, so they must already be filled by CreateColumns when a row view
    ''' reads or writes a value.
    ''' </summary>
    Public ReadOnly Property K083_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property K083_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _K083_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property K083_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _K083_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property K083_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _K083_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property K083_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _K083_DATUMZUColumn
      End Get
    End Property

    ''' <summary>
    ''' The view column for KEINERUNDUNG is typed ModelColumn(Of Integer, Integer).
    ''' K083RowView.K083_KEINERUNDUNG passes it to Get(Of Integer) and Set(Of Integer).
    ''' </summary>
    Public ReadOnly Property K083_KEINERUNDUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K083_KEINERUNDUNGColumn
      End Get
    End Property

    Public ReadOnly Property K083_KEINZUSCHLColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K083_KEINZUSCHLColumn
      End Get
    End Property

    ''' <summary>
    ''' Returns the view column bound to K083Table.PKEYColumn. K083RowView.K083_PKEY reads and
    ''' writes through it.
    ''' </summary>
    Public ReadOnly Property K083_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRBEZEICHNUNG1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRBEZEICHNUNG1Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRBEZEICHNUNG2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRBEZEICHNUNG2Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRBEZEICHNUNG3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRBEZEICHNUNG3Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRBEZEICHNUNG4Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRBEZEICHNUNG4Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRID1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRID1Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRID2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRID2Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRID3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRID3Column
      End Get
    End Property

    Public ReadOnly Property K083_RT_FIPASPRID4Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_RT_FIPASPRID4Column
      End Get
    End Property

    Public ReadOnly Property K083_TEXTEL01Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_TEXTEL01Column
      End Get
    End Property

    Public ReadOnly Property K083_TEXTEL02Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_TEXTEL02Column
      End Get
    End Property

    Public ReadOnly Property K083_TEXTEL03Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_TEXTEL03Column
      End Get
    End Property

    Public ReadOnly Property K083_TEXTEL04Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_TEXTEL04Column
      End Get
    End Property

    Public ReadOnly Property K083_TEXTEL05Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_TEXTEL05Column
      End Get
    End Property

    Public ReadOnly Property K083_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property K083_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property K083_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property K083_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K083_USERZUColumn
      End Get
    End Property

    ''' <summary>
    ''' This view is passed as the first argument of each new row view. The properties of
    ''' K083RowView cast their _container to K083View, so that argument must be a K083View.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' The inner row must be a K083Table.K083Row. Any other row type makes DirectCast throw
      ' InvalidCastException.
      Return New K083RowView(Me, DirectCast(innerRow, K083Table.K083Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' This must name the type that NewRow returns.
        Return GetType(K083RowView)
      End Get
    End Property

#End Region

#Region "Table Class"

    Partial Public Class K083Table

      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column fields"

      ''' <summary>
      ''' The table has 25 columns: PKEY, three DATUMÄN/USERÄN pairs, DATUMZU and USERZU,
      ''' BEZEICHNUNG, TEXTEL01 to TEXTEL05, two Integer columns, and four
      ''' RT_FIPASPRID/RT_FIPASPRBEZEICHNUNG pairs.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' These table fields are ReadOnly, so VB allows them to be assigned only in their
      ''' declaration or in a constructor of K083Table. For that reason both constructors write out
      ''' the full list, and AddColumns only reads the fields.
      ''' </summary>
      Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' DATUMZU and USERZU follow the three numbered DATUMÄN/USERÄN pairs and are declared and
      ''' added as one more pair.
      ''' </summary>
      Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly TEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly TEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly TEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly TEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly TEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' The two Integer columns sit between TEXTEL05 and the RT_FIPASPR pairs, the same place they
      ''' take in AddColumns.
      ''' </summary>
      Public ReadOnly KEINERUNDUNGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly KEINZUSCHLColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' Each RT_FIPASPRID column is declared directly before the RT_FIPASPRBEZEICHNUNG column with
      ''' the same number, for 1 to 4.
      ''' </summary>
      Public ReadOnly RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String)


#End Region

#Region "Constructors (1+1)"


      ''' <summary>
      ''' Clone uses this constructor. Unlike the document constructor, it creates no child tables
      ''' and no relations. It only sets up the 25 columns and calls InitClass.
      ''' </summary>
      Protected Sub New()
        ' Unlike the public constructor, this one passes only the name and no document. New
        ' K083View.K083Table in Clone reaches this constructor.
        MyBase.New("K083")

        ' This list must stay equal to the one in the document constructor. Clone builds through
        ' this constructor, so a column missing here is missing from every copy. Only PKEY is
        ' flagged IsPKey.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN1")
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN2")
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN3")
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMZU")
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
        TEXTEL01Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL01")
        TEXTEL02Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL02")
        TEXTEL03Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL03")
        TEXTEL04Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL04")
        TEXTEL05Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL05")
        KEINERUNDUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINERUNDUNG")
        KEINZUSCHLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINZUSCHL")
        RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID1")
        RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1")
        RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID2")
        RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2")
        RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID3")
        RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3")
        RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID4")
        RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4")

        ' MyClass binds the call to K083Table.AddColumns itself. AddColumns is not Overridable, so
        ' the public constructor's Me.AddColumns reaches the same method.
        MyClass.AddColumns()

        ' InitClass comes after AddColumns, so all 25 columns are already in Columns when it runs.
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Builds the table for a document together with its two child tables and the relations to
      ''' them. The order is columns, then child tables, then relations, then InitClass.
      ''' </summary>
      Public Sub New(document As PO7DataClassLibrary.BaseTypes.P6.K083.K083Document)
        ' "K083" is the name that K083View.CreateColumns looks up in _tables. It is also the
        ' prefix of both relation names set below, "K083_USERDATAENIDBER" and
        ' "K083_USERDATZUIDBER".
        MyBase.New("K083", document)

        ' This is the same list as in the protected constructor. A column added only here will be
        ' absent from tables made by Clone.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN1")
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN2")
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN3")
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMZU")
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
        TEXTEL01Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL01")
        TEXTEL02Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL02")
        TEXTEL03Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL03")
        TEXTEL04Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL04")
        TEXTEL05Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL05")
        KEINERUNDUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINERUNDUNG")
        KEINZUSCHLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINZUSCHL")
        RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID1")
        RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1")
        RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID2")
        RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2")
        RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID3")
        RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3")
        RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID4")
        RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4")

        ' The columns must be in MyBase.Columns before CreateRelation looks up "PKEY" there.
        Me.AddColumns()

        ' This runs after AddColumns and before the relations, because the CreateRelation calls
        ' below look up both tables by name.
        Me.CreateChildTables()

        ' This links PKEY of this table to REFPKEY of the child table. "USERDATAENIDBER" and
        ' "REFPKEY" must match the child table's name and column, and that table must already
        ' exist.
        MyClass.CreateRelation("K083_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        ' Same link for the "USERDATZUIDBER" child table. Its name must match the one used in
        ' CreateChildTables and in K083Row.USERDATZUIDBER_Row.
        MyClass.CreateRelation("K083_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)


        ' InitClass runs last here too, after the columns and now also after both relations exist.
        Me.InitClass()

      End Sub

#End Region

#Region "CloneT"

      ''' <summary>
      ''' The empty copy comes from the protected constructor, so InitClone receives a table with
      ''' the 25 columns but without the child tables and relations of the document constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' New K083View.K083Table reaches the protected parameterless constructor, which Clone may
        ' call because it is a member of the same class. InitClone then receives that table with
        ' its 25 columns, and the base class decides what it copies into it.
        Return MyClass.InitClone(New K083View.K083Table)
      End Function

#End Region

      ''' <summary>
      ''' Both constructors call this after the 25 fields are assigned. It reads those fields, so a
      ''' call placed before the assignments would pass Nothing to Columns.Add.
      ''' </summary>
      Protected Sub AddColumns()

        ' This sets the column order of the table. K083View.CreateColumns adds the same columns
        ' alphabetically instead.
        MyBase.Columns.Add(PKEYColumn)
        ' Each DATUMÄN column is followed by the USERÄN column of the same number. This gives
        ' three pairs, which DATUMZU and USERZU then follow.
        MyBase.Columns.Add(DATUMÄN1Column)
        MyBase.Columns.Add(USERÄN1Column)
        MyBase.Columns.Add(DATUMÄN2Column)
        MyBase.Columns.Add(USERÄN2Column)
        MyBase.Columns.Add(DATUMÄN3Column)
        MyBase.Columns.Add(USERÄN3Column)
        MyBase.Columns.Add(DATUMZUColumn)
        MyBase.Columns.Add(USERZUColumn)
        MyBase.Columns.Add(BEZEICHNUNGColumn)
        MyBase.Columns.Add(TEXTEL01Column)
        MyBase.Columns.Add(TEXTEL02Column)
        MyBase.Columns.Add(TEXTEL03Column)
        MyBase.Columns.Add(TEXTEL04Column)
        MyBase.Columns.Add(TEXTEL05Column)
        ' In the table the two Integer columns come after TEXTEL05, but in the view they come
        ' right after DATUMZU.
        MyBase.Columns.Add(KEINERUNDUNGColumn)
        MyBase.Columns.Add(KEINZUSCHLColumn)
        ' From here on the columns alternate RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG for the
        ' numbers 1 to 4.
        MyBase.Columns.Add(RT_FIPASPRID1Column)
        MyBase.Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
        MyBase.Columns.Add(RT_FIPASPRID2Column)
        MyBase.Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
        MyBase.Columns.Add(RT_FIPASPRID3Column)
        MyBase.Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
        MyBase.Columns.Add(RT_FIPASPRID4Column)
        ' After this Add the table holds 25 columns, with PKEY first and RT_FIPASPRBEZEICHNUNG4
        ' last.
        MyBase.Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
      End Sub

      ''' <summary>
      ''' An override must still create tables named "USERDATAENIDBER" and "USERDATZUIDBER". The
      ''' relation calls and the child row accessors in K083Row look those tables up by name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Each child table is built with Me as its parent table.
        Dim c_USERDATAENIDBER As New K083View.USERDATAENIDBERTable(Me)
        ' Neither local is read after this line. Both tables are found later only by name: through
        ' Me.Column in the constructor and through GetSafeChildTableProperties in K083Row. Each
        ' child table's constructor passes this table as parentTable to its base class.
        Dim c_USERDATZUIDBER As New K083View.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored. The view is always built by the K083View constructor that
      ''' takes only this table.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New K083View(Me)
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' A new K083 row starts with initialPrimaryKeyValue as its key, not a generated one as in
        ' the child tables. Child rows created before PKEY is assigned take that value as REFPKEY.
        result(MyBase.PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      Public Overrides Function NewRow() _
        As ModelRowBase
        ' NewRow builds a K083Row for this table and runs InitRow on it, which sets PKEY to
        ' initialPrimaryKeyValue. The row is only returned, not added to the table. The caller
        ' must add it, just as K083Row's child accessors call AddRow for the child rows they
        ' create.
        Return InitRow(New K083Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() _
        As Type
        Get
          ' This must match the type that NewRow builds.
          Return GetType(K083Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() _
       As PatConstants.enumTableKind
        Get
          ' Base sets this table apart from USERDATAENIDBERTable and USERDATZUIDBERTable, which
          ' both report Repeating.
          Return enumTableKind.Base
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to K083Table, so the row must belong to a K083Table.
      ''' Besides the columns, it reaches the two child rows through USERDATAENIDBER_Row and
      ''' USERDATZUIDBER_Row.
      ''' </summary>
      Public Class K083Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As K083Table)
          ' K083Table.NewRow is the only place in this code that creates a K083Row, and it passes
          ' the table itself. Each property's DirectCast to K083Table relies on that.
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' USERDATAENIDBER_Row and USERDATZUIDBER_Row search their child tables by the value read
        ''' here. Writing a new PKEY makes them find or create child rows under the new key. This
        ''' property does not change REFPKEY in child rows already created under the old key.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The getter and setter pass the column object, not its name, so this property does not
        ''' depend on the name string "DATUMÄN1" given in the table constructors.
        ''' </summary>
        Public Property DATUMÄN1() As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMÄN1Column)
          End Get
          Set(value As System.DateTime)
            Me.[Set](Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMÄN1Column, value)
          End Set
        End Property

        ''' <summary>
        ''' USERÄN1 follows DATUMÄN1 in the table's column order, but the two are separate columns,
        ''' and setting one does not set the other.
        ''' </summary>
        Public Property USERÄN1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).USERÄN1Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2() As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMÄN2Column)
          End Get
          Set(value As System.DateTime)
            Me.[Set](Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).USERÄN2Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3() As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMÄN3Column)
          End Get
          Set(value As System.DateTime)
            Me.[Set](Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).USERÄN3Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).USERÄN3Column, value)
          End Set
        End Property

        Public Property DATUMZU() As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMZUColumn)
          End Get
          Set(value As System.DateTime)
            Me.[Set](Of System.DateTime)(DirectCast(MyBase._container, K083Table).DATUMZUColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' USERZU, like USERÄN1 to USERÄN3, is a plain String column of K083. The Author name is
        ''' kept apart from it, in the VALUEDB of the USERDATZUIDBER child row.
        ''' </summary>
        Public Property USERZU() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).USERZUColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).USERZUColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property TEXTEL01() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).TEXTEL01Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).TEXTEL01Column, value)
          End Set
        End Property

        Public Property TEXTEL02() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).TEXTEL02Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).TEXTEL02Column, value)
          End Set
        End Property

        Public Property TEXTEL03() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).TEXTEL03Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).TEXTEL03Column, value)
          End Set
        End Property

        Public Property TEXTEL04() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).TEXTEL04Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).TEXTEL04Column, value)
          End Set
        End Property

        Public Property TEXTEL05() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).TEXTEL05Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).TEXTEL05Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Stored as Integer, not Boolean. This code does not restrict the values.
        ''' </summary>
        Public Property KEINERUNDUNG() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(MyBase._container, K083Table).KEINERUNDUNGColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(MyBase._container, K083Table).KEINERUNDUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Stored as Integer, not Boolean. This code does not restrict the values.
        ''' </summary>
        Public Property KEINZUSCHL() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(MyBase._container, K083Table).KEINZUSCHLColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(MyBase._container, K083Table).KEINZUSCHLColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' RT_FIPASPRID1 and RT_FIPASPRBEZEICHNUNG1 are independent columns. Nothing in this class
        ''' keeps one in line with the other when either is set.
        ''' </summary>
        Public Property RT_FIPASPRID1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID1Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID1Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG1Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG1Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID2() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID2Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID2Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG2() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG2Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG2Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID3() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID3Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID3Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG3() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG3Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG3Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID4() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID4Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRID4Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG4() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG4Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, K083Table).RT_FIPASPRBEZEICHNUNG4Column, value)
          End Set
        End Property

        ''' <summary>
        ''' This accessor finds its table through GetSafeChildTableProperties and the name
        ''' "USERDATAENIDBER". It therefore depends on the name passed to USERDATAENIDBERTable's
        ''' base constructor, not on the relation named "K083_USERDATAENIDBER".
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As K083View.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' Reading this property, and with it LastModifiedBy and LastModifiedBy_DESC, adds a
            ' child row when none matches this row's PKEY, so even a read can change the child
            ' table. When several rows share the same REFPKEY, only the first is used.
            Dim _tab As K083View.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), K083View.USERDATAENIDBERTable)
            ' The match is made anew on each access, against the current PKEY through the REFPKEY
            ' index. No reference to the child row is kept in this row.
            Dim _rows As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            ' Example: this row's PKEY is "A" and the child rows have REFPKEY values "A", "B" and
            ' "A". The index returns the two "A" rows, Count is 2, and the first of them is
            ' returned. If no child row has "A", Count is 0 and the Else branch adds one.
            If _rows.Count <> 0 Then
              ' The cast holds while every row in the table is a USERDATAENIDBERRow, which is what
              ' USERDATAENIDBERTable.NewRow builds. A row of any other type would make DirectCast
              ' throw InvalidCastException here.
              Return DirectCast(_rows(0), K083View.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              ' NewRow runs USERDATAENIDBERTable.InitRow, which sets PKEY to the row's
              ' RowIdentifier. Until AddRow below, the row is outside the table, so the REFPKEY
              ' index cannot return it.
              Dim _row As K083View.USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(_tab.NewRow(), K083View.USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' This replaces the key InitRow gave the row with a fresh GUID in "N" format, which
              ' is 32 hex digits with no hyphens or braces.
              _row.PKEY = System.Guid.NewGuid().ToString("N")
              ' REFPKEY has to equal this row's PKEY so the index lookup above finds this row on
              ' the next read instead of building another.
              _row.REFPKEY = Me.PKEY
              ' Both keys are set before AddRow, so the row never sits in the table with its
              ' InitRow key or without its REFPKEY.
              _tab.AddRow(_row)
              ' The row is now in the table, so the next read with the same PKEY takes the Count
              ' <> 0 branch and returns this row.
              Return _row
            End If
          End Get
        End Property

        ''' <summary>
        ''' The name is kept in the USERDATAENIDBER child row, not in a K083 column. Getter and
        ''' setter both go through USERDATAENIDBER_Row and so may create that row.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            ' On a K083 row that has no child row yet, this read adds one and returns the VALUEDB
            ' of that new row, which this code has not set.
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' Because the child row is fetched first, a set on a K083 row that has none creates
            ' it, even when the compare then skips the write. Keeping the row in a local lets the
            ' compare and both writes work on the same row with a single index lookup.
            Dim _tab As K083View.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
            ' The write is skipped when Compare.String reports the stored VALUEDB equal to the new
            ' value, so setting the same name again leaves the child row untouched.
            If Not (ObroFen.Common.CommonFunctions.Compare.String(_tab.VALUEDB, value)) Then
              ' VALUEDB and VALUE are written together. LastModifiedBy reads VALUEDB and
              ' LastModifiedBy_DESC reads VALUE, so both return the same text after a set through
              ' this property.
              _tab.VALUEDB = value
              _tab.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE. It equals VALUEDB after a set through LastModifiedBy, but it can differ
        ''' when VALUE is written directly on the child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' The body matches USERDATAENIDBER_Row except for the table name and the table and row
        ''' types. Author and LastModifiedBy behave alike only while both accessors stay in step.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As K083View.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' This works like USERDATAENIDBER_Row on the "USERDATZUIDBER" table. A read adds a
            ' child row when none matches the current PKEY, and only the first match is used.
            Dim _tab As K083View.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), K083View.USERDATZUIDBERTable)
            Dim _rows As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            ' Example: with PKEY "A" and one child row whose REFPKEY is "A", Count is 1 and that
            ' row is returned without any change to the table.
            If _rows.Count <> 0 Then
              Return DirectCast(_rows(0), K083View.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' The row is built outside the table, so it stays out of the REFPKEY index until
              ' AddRow.
              Dim _row As K083View.USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(_tab.NewRow(), K083View.USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' The InitRow key is replaced by a new GUID in "N" format: 32 hex digits, no
              ' hyphens.
              _row.PKEY = System.Guid.NewGuid().ToString("N")
              ' This ties the row to this K083 row for the REFPKEY index lookup above.
              _row.REFPKEY = Me.PKEY
              ' The row enters the table already carrying this K083 row's PKEY as REFPKEY.
              _tab.AddRow(_row)
              Return _row
            End If
          End Get
        End Property
        ''' <summary>
        ''' The name is kept in the USERDATZUIDBER child row. Reading or setting it may create that
        ''' row.
        ''' </summary>
        Public Property Author() As String
          Get
            ' On a K083 row with no USERDATZUIDBER child row, this read adds one, in the same way
            ' LastModifiedBy does for the other child table.
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The compare checks VALUEDB only. If VALUE was changed directly on the child row and
            ' VALUEDB already equals the new text, the write is skipped, and VALUE keeps its
            ' different text, so Author and Author_DESC still disagree.
            Dim _tab As K083View.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
            ' The write is skipped when Compare.String finds VALUEDB already equal to the new
            ' value.
            If Not (ObroFen.Common.CommonFunctions.Compare.String(_tab.VALUEDB, value)) Then
              ' VALUEDB and VALUE are kept in step, so Author and Author_DESC agree after a set
              ' through Author.
              _tab.VALUEDB = value
              _tab.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which can differ from Author when VALUE is written on the child row
        ''' directly.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

#End Region

#Region "USERDATAENIDBERTable Class"

    Partial Public Class USERDATAENIDBERTable

      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column fields"

      ''' <summary>
      ''' Child table reached through K083Row.LastModifiedBy. Its rows point to their K083 row
      ''' through REFPKEY. The column set is identical to USERDATZUIDBERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning K083 row. K083Table's constructor relates it to
      ''' K083's PKEY, and K083Row reaches child rows through the index on this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only Integer column in this table; all the others are String.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' The five ID columns and the five VALUE columns share the suffixes FIC, QMODE,
      ''' INFOCONDPARAM and DB, and AddColumns adds both groups in that same suffix order.
      ''' </summary>
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' Of the VALUE group, K083Row writes VALUE and VALUEDB together through LastModifiedBy and
      ''' does not touch VALUEFIC, VALUEQMODE or VALUEINFOCONDPARAM.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region "Constructors (1+1)"

      ''' <summary>
      ''' Clone uses this constructor. Unlike the public constructor, it passes no parent table.
      ''' </summary>
      Protected Sub New()
        ' The name "USERDATAENIDBER" must be the same in both constructors, because K083Table's
        ' relation call and K083Row.USERDATAENIDBER_Row find this table by that string.
        MyBase.New("USERDATAENIDBER")

        ' Only PKEY carries IsPKey here. REFPKEY is an ordinary column, and its link to K083 comes
        ' from the relation that K083Table creates.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        MyClass.AddColumns()

        ' InitClass follows AddColumns, so all 13 columns are in Columns when it runs.
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' The parent is the K083Table that creates this table in CreateChildTables.
      ''' </summary>
      Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.K083.K083View.K083Table)
        ' The K083Table passed in goes to the base class together with the name.
        ' K083Table.CreateChildTables is the caller in this code, and it passes itself.
        MyBase.New("USERDATAENIDBER", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        MyClass.AddColumns()

        Me.InitClass()

      End Sub

#End Region

#Region "CloneT"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy is built through the protected constructor, so it starts without a parent
        ' table.
        Return MyClass.InitClone(New K083View.USERDATAENIDBERTable)
      End Function

#End Region

      ''' <summary>
      ''' Column order: PKEY, REFPKEY, IDX, then ID and its four suffixed columns, then VALUE and
      ''' its four. Both constructors call this after the fields are set.
      ''' </summary>
      Protected Sub AddColumns()

        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' A child row starts with its RowIdentifier as key. The accessors in K083Row overwrite it
        ' with a GUID before adding the row.
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() _
       As ModelRowBase
        ' The row is returned outside the table. Adding it is the caller's job, as
        ' K083Row.USERDATAENIDBER_Row does with AddRow after setting PKEY and REFPKEY.
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() _
       As Type
        Get
          ' Names the same type that NewRow builds and that K083Row's accessor casts index results
          ' to.
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() _
       As PatConstants.enumTableKind
        Get
          ' This table is reported as Repeating, though K083Row reads and writes only the first
          ' row matching its PKEY.
          Return enumTableKind.Repeating
        End Get
      End Property

      ''' <summary>
      ''' Of these properties, K083Row uses PKEY, REFPKEY, VALUE and VALUEDB.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          ' The table passed here is the _container that each property casts to
          ' USERDATAENIDBERTable; USERDATAENIDBERTable.NewRow passes itself.
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' For rows made by K083Row, this value is a 32-digit GUID string. A row made only through
        ''' NewRow keeps its RowIdentifier here.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' K083Row sets this before AddRow. The K083Row accessors look rows up by this value, so a
        ''' row whose REFPKEY matches no K083 PKEY is never returned by them.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Inside the setter, value means the parameter and not this VALUE property. VB names are
        ''' case-insensitive, and there the parameter hides the property.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' LastModifiedBy compares the new text against this column before writing both this column
        ''' and VALUE.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

#End Region

#Region "USERDATZUIDBERTable Class"

    Partial Public Class USERDATZUIDBERTable

      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column fields"

      ''' <summary>
      ''' Child table reached through K083Row.Author. Its rows point to their K083 row through
      ''' REFPKEY. The column set is identical to USERDATAENIDBERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY carries the PKEY of the owning K083 row. K083Row.USERDATZUIDBER_Row looks child
      ''' rows up through an index on this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region "Constructors (1+1)"

      ''' <summary>
      ''' Clone uses this constructor. Unlike the public constructor, it passes no parent table.
      ''' </summary>
      Protected Sub New()
        ' The name "USERDATZUIDBER" here must match the name in K083Table's relation call and in
        ' K083Row.USERDATZUIDBER_Row.
        MyBase.New("USERDATZUIDBER")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        MyClass.AddColumns()

        ' In both constructors InitClass follows AddColumns, so the 13 columns are already in
        ' Columns when it runs.
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' The parent is the K083Table that creates this table in CreateChildTables.
      ''' </summary>
      Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.K083.K083View.K083Table)
        ' K083Table.CreateChildTables is the caller in this code, and it passes itself as
        ' parentTable.
        MyBase.New("USERDATZUIDBER", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        MyClass.AddColumns()

        Me.InitClass()

      End Sub

#End Region

#Region "CloneT"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy is built through the protected constructor, so it starts without a parent
        ' table.
        Return MyClass.InitClone(New K083View.USERDATZUIDBERTable)
      End Function

#End Region

      ''' <summary>
      ''' Same order and count as USERDATAENIDBERTable.AddColumns: 13 columns, starting with PKEY
      ''' and REFPKEY.
      ''' </summary>
      Protected Sub AddColumns()

        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' A child row starts with its RowIdentifier as key. K083Row.USERDATZUIDBER_Row overwrites
        ' it with a GUID.
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() _
        As ModelRowBase
        ' The row comes back outside the table. K083Row.USERDATZUIDBER_Row adds it after setting
        ' PKEY and REFPKEY.
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() _
        As Type
        Get
          ' K083Row casts the rows returned by the REFPKEY index to this type.
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() _
       As PatConstants.enumTableKind
        Get
          ' This table is reported as Repeating, though K083Row uses only the first row matching
          ' its PKEY.
          Return enumTableKind.Repeating
        End Get
      End Property

      ''' <summary>
      ''' Of these properties, K083Row uses PKEY, REFPKEY, VALUE and VALUEDB.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' USERDATZUIDBERTable.NewRow passes itself here, and each property casts _container back
        ''' to that type.
        ''' </summary>
        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' MyBase._container is the same inherited field that USERDATAENIDBERRow reads as
            ' _container; the prefix changes nothing.
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' K083Row.USERDATZUIDBER_Row writes this before AddRow, so the index finds the row under
        ''' the owning PKEY.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer property of this row type.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' As in USERDATAENIDBERRow, the setter's value parameter hides this VALUE property inside
        ''' the setter.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Author compares against this column, while Author_DESC reads VALUE instead.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

#End Region

#Region "RowView"
    Partial Public Class K083RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayName drops the K083_ prefix, so System.ComponentModel consumers such as data-bound
      ''' grids show the plain table column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
      Public Property K083_BEZEICHNUNG() As String
        Get
          ' Each property casts _container to K083View and uses the view column, not the K083Table
          ' column, so a K083RowView works only inside a K083View. K083View.NewRow creates it with
          ' the view as its first argument.
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The DisplayName strings are literals, so renaming a table column does not change the names
      ''' that data-bound consumers show.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATUMÄN1")> _
      Public Property K083_DATUMÄN1() As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMÄN1Column)
        End Get
        Set(value As System.DateTime)
          Me.Set(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN2")> _
      Public Property K083_DATUMÄN2() As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMÄN2Column)
        End Get
        Set(value As System.DateTime)
          Me.Set(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN3")> _
      Public Property K083_DATUMÄN3() As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMÄN3Column)
        End Get
        Set(value As System.DateTime)
          Me.Set(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMZU")> _
      Public Property K083_DATUMZU() As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMZUColumn)
        End Get
        Set(value As System.DateTime)
          Me.Set(Of System.DateTime)(DirectCast(Me._container, K083View).K083_DATUMZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Typed Integer, like K083Row.KEINERUNDUNG and the two type arguments of the view column.
      ''' </summary>
      <System.ComponentModel.DisplayName("KEINERUNDUNG")> _
      Public Property K083_KEINERUNDUNG() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, K083View).K083_KEINERUNDUNGColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(Me._container, K083View).K083_KEINERUNDUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("KEINZUSCHL")> _
      Public Property K083_KEINZUSCHL() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, K083View).K083_KEINZUSCHLColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(Me._container, K083View).K083_KEINZUSCHLColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' K083_PKEY is the only row view property bound to the view column that wraps the IsPKey
      ''' table column.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")> _
      Public Property K083_PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The properties follow the view's alphabetical order, so RT_FIPASPRBEZEICHNUNG1 to 4 come
      ''' before RT_FIPASPRID1 to 4.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")> _
      Public Property K083_RT_FIPASPRBEZEICHNUNG1() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")> _
      Public Property K083_RT_FIPASPRBEZEICHNUNG2() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")> _
      Public Property K083_RT_FIPASPRBEZEICHNUNG3() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")> _
      Public Property K083_RT_FIPASPRBEZEICHNUNG4() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRBEZEICHNUNG4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID1")> _
      Public Property K083_RT_FIPASPRID1() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID2")> _
      Public Property K083_RT_FIPASPRID2() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID3")> _
      Public Property K083_RT_FIPASPRID3() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID4")> _
      Public Property K083_RT_FIPASPRID4() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_RT_FIPASPRID4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' TEXTEL01 to TEXTEL05 each map to the table column of the same name under the K083_ prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXTEL01")> _
      Public Property K083_TEXTEL01() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL01Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL01Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXTEL02")> _
      Public Property K083_TEXTEL02() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL02Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL02Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXTEL03")> _
      Public Property K083_TEXTEL03() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL03Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL03Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXTEL04")> _
      Public Property K083_TEXTEL04() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL04Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL04Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXTEL05")> _
      Public Property K083_TEXTEL05() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL05Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_TEXTEL05Column, value)
        End Set
      End Property

      ''' <summary>
      ''' USERÄN1 to USERÄN3 and USERZU are String, while the DATUMÄN and DATUMZU properties above
      ''' are DateTime.
      ''' </summary>
      <System.ComponentModel.DisplayName("USERÄN1")> _
      Public Property K083_USERÄN1() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_USERÄN1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_USERÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN2")> _
      Public Property K083_USERÄN2() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_USERÄN2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_USERÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN3")> _
      Public Property K083_USERÄN3() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_USERÄN3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_USERÄN3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the last of the 25 properties, one for each view column that CreateColumns adds.
      ''' </summary>
      <System.ComponentModel.DisplayName("USERZU")> _
      Public Property K083_USERZU() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K083View).K083_USERZUColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K083View).K083_USERZUColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class
End Namespace

Imports ObroFen

Namespace BaseTypes.P6.K260
#Region "*** K260View ***"

''' <summary>
''' K260View class
''' </summary>
  Partial Public Class K260View
    Inherits Data.Specialized.ModelView

#Region "*** fields ***"

    ''' <summary>
    ''' These fields are assigned only in CreateColumns.
    ''' </summary>
    Protected _K260_ANZZEICHColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Each view field wraps one table column with the same element type, so Integer fields wrap
    ''' Integer columns, String fields wrap String columns and Date fields wrap Date columns, as
    ''' CreateColumns shows.
    ''' </summary>
    Protected _K260_ANZZEICHIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K260_BEZColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_BEZIDColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The three DATUMÄN fields and DATUMZU are the view's only Date columns.
    ''' </summary>
    Protected _K260_DATUMÄN1Column As Data.Generic.ModelColumn(Of Date, Date)
    Protected _K260_DATUMÄN2Column As Data.Generic.ModelColumn(Of Date, Date)
    Protected _K260_DATUMÄN3Column As Data.Generic.ModelColumn(Of Date, Date)
    Protected _K260_DATUMZUColumn As Data.Generic.ModelColumn(Of Date, Date)
    Protected _K260_FELDNAMEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_FELDTYPColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K260_FITABFLDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_FITABIDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_LISTUNGColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K260_MITIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' This field wraps the table's PKEY column, which is the one column that both K260Table
    ''' constructors mark with IsPKey.
    ''' </summary>
    Protected _K260_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_UCASEFLDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K260_UCASEIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K260_UPDATYPColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K260_USERÄN1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_USERÄN2Column As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_USERÄN3Column As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_USERZUColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _K260_WIDTHColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' The fields are declared in alphabetical order of column name, which is also the order in
    ''' which CreateColumns fills them and adds them to Columns.
    ''' </summary>
    Protected _K260_WIDTHIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)

#End Region

#Region "*** constructors/destructors ***"

    ''' <summary>
    ''' Constructor for K260View (from document)
    ''' </summary>
    Public Sub New(ByVal document As K260Document)
      ' Each call builds a new K260Table for the document, so views made this way do not share a
      ' table.
      Me.New(New K260Table(document))

    End Sub

    ''' <summary>
    ''' Constructor for K260View (from table)
    ''' </summary>
    Public Sub New(ByVal mt As K260Table)
      ' Registers the table under the name K260, which is the name CreateColumns looks it up by.
      MyBase.New("K260", mt)

    End Sub

    ''' <summary>
    ''' Constructor for K260View (from parent row view)
    ''' </summary>
    Public Sub New(ByVal parentRow As K260RowView, ByVal relation As Data.ModelRelation)
      ' CreateColumns always looks up _tables under the name K260, and this overload passes that
      ' same name. The parent row view and the relation go to the base constructor unchanged.
      MyBase.New("K260", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Constructor for K260View (from parent row table)
    ''' </summary>
    Public Sub New(ByVal parentRow As K260Table.K260Row, ByVal relation As Data.ModelRelation)
      ' Works like the row-view overload, except that the parent is a K260Row of the inner table
      ' rather than a K260RowView.
      MyBase.New("K260", parentRow, relation)

    End Sub

#End Region

#Region "*** methods ***"

    ''' <summary>
    ''' Fills the view's column fields. The column properties return Nothing until this has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Throws InvalidCastException if the table registered as K260 is not a K260Table.
      Dim mt As K260Table = DirectCast(_tables.Value("K260"), K260Table)

      ' Integer view columns default to 0, and string and date columns to Nothing, matching the
      ' table columns they wrap.
      Me._K260_ANZZEICHColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_ANZZEICH", mt.ANZZEICHColumn, Nothing, 0)
      ' Each column is added to Columns as soon as it is built. The view's column order is
      ' therefore the alphabetical order used here, not the order set by K260Table.AddColumns.
      Me.Columns.Add(Me._K260_ANZZEICHColumn)

      ' A view column's name is the table name, an underscore and the table column name, so K260
      ' and ANZZEICHID give K260_ANZZEICHID. The second argument is the matching column field of
      ' mt.
      Me._K260_ANZZEICHIDColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_ANZZEICHID", mt.ANZZEICHIDColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_ANZZEICHIDColumn)

      ' String columns pass Nothing for both trailing arguments. Only the Integer columns pass 0
      ' as the last argument.
      Me._K260_BEZColumn = New Data.Generic.ModelColumn(Of String, String)("K260_BEZ", mt.BEZColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_BEZColumn)

      ' BEZEICHNUNG comes after BEZ alphabetically, so its view column is added directly after
      ' K260_BEZ.
      Me._K260_BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("K260_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_BEZEICHNUNGColumn)

      ' BEZID follows BEZEICHNUNG in this alphabetical run, while in the table it comes after
      ' UPDATYP.
      Me._K260_BEZIDColumn = New Data.Generic.ModelColumn(Of String, String)("K260_BEZID", mt.BEZIDColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_BEZIDColumn)

      ' The Date columns are built like the string ones, with Nothing in both trailing positions.
      Me._K260_DATUMÄN1Column = New Data.Generic.ModelColumn(Of Date, Date)("K260_DATUMÄN1", mt.DATUMÄN1Column, Nothing, Nothing)
      Me.Columns.Add(Me._K260_DATUMÄN1Column)

      Me._K260_DATUMÄN2Column = New Data.Generic.ModelColumn(Of Date, Date)("K260_DATUMÄN2", mt.DATUMÄN2Column, Nothing, Nothing)
      Me.Columns.Add(Me._K260_DATUMÄN2Column)

      ' DATUMÄN3 is the last of the three numbered Date columns. The table adds these columns
      ' interleaved with the USERÄN columns, but the view adds them as one block.
      Me._K260_DATUMÄN3Column = New Data.Generic.ModelColumn(Of Date, Date)("K260_DATUMÄN3", mt.DATUMÄN3Column, Nothing, Nothing)
      Me.Columns.Add(Me._K260_DATUMÄN3Column)

      ' DATUMZU sorts after the numbered DATUMÄN columns, so it is added after them.
      Me._K260_DATUMZUColumn = New Data.Generic.ModelColumn(Of Date, Date)("K260_DATUMZU", mt.DATUMZUColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_DATUMZUColumn)

      ' FELDNAMEDB wraps a String column, so its default is Nothing.
      Me._K260_FELDNAMEDBColumn = New Data.Generic.ModelColumn(Of String, String)("K260_FELDNAMEDB", mt.FELDNAMEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_FELDNAMEDBColumn)

      ' FELDTYP is an Integer column and passes 0 as its last argument, like the other Integer
      ' columns.
      Me._K260_FELDTYPColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_FELDTYP", mt.FELDTYPColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_FELDTYPColumn)

      Me._K260_FITABFLDColumn = New Data.Generic.ModelColumn(Of String, String)("K260_FITABFLD", mt.FITABFLDColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_FITABFLDColumn)

      ' FITABID follows FITABFLD alphabetically here, while the table adds FITABID much earlier.
      Me._K260_FITABIDColumn = New Data.Generic.ModelColumn(Of String, String)("K260_FITABID", mt.FITABIDColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_FITABIDColumn)

      ' LISTUNG wraps the table's LISTUNGColumn, which was also created with default 0.
      Me._K260_LISTUNGColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_LISTUNG", mt.LISTUNGColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_LISTUNGColumn)

      Me._K260_MITIDColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_MITID", mt.MITIDColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_MITIDColumn)

      ' K260_PKEY wraps mt.PKEYColumn, the key column that K260Table.InitRow fills for every new
      ' row.
      Me._K260_PKEYColumn = New Data.Generic.ModelColumn(Of String, String)("K260_PKEY", mt.PKEYColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_PKEYColumn)

      Me._K260_UCASEFLDColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_UCASEFLD", mt.UCASEFLDColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_UCASEFLDColumn)

      ' UCASEID sorts after UCASEFLD, so it is added second of the two.
      Me._K260_UCASEIDColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_UCASEID", mt.UCASEIDColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_UCASEIDColumn)

      ' UPDATYP is the last Integer column before the run of string USER columns.
      Me._K260_UPDATYPColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_UPDATYP", mt.UPDATYPColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_UPDATYPColumn)

      ' The USERÄN columns and USERZU hold strings and are added in one block, in the same way as
      ' the Date columns above.
      Me._K260_USERÄN1Column = New Data.Generic.ModelColumn(Of String, String)("K260_USERÄN1", mt.USERÄN1Column, Nothing, Nothing)
      Me.Columns.Add(Me._K260_USERÄN1Column)

      Me._K260_USERÄN2Column = New Data.Generic.ModelColumn(Of String, String)("K260_USERÄN2", mt.USERÄN2Column, Nothing, Nothing)
      Me.Columns.Add(Me._K260_USERÄN2Column)

      Me._K260_USERÄN3Column = New Data.Generic.ModelColumn(Of String, String)("K260_USERÄN3", mt.USERÄN3Column, Nothing, Nothing)
      Me.Columns.Add(Me._K260_USERÄN3Column)

      ' USERZU sorts after the numbered USERÄN columns, so it is added after them.
      Me._K260_USERZUColumn = New Data.Generic.ModelColumn(Of String, String)("K260_USERZU", mt.USERZUColumn, Nothing, Nothing)
      Me.Columns.Add(Me._K260_USERZUColumn)

      ' WIDTH and WIDTHID end the alphabetical list. Both are Integer columns.
      Me._K260_WIDTHColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_WIDTH", mt.WIDTHColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_WIDTHColumn)

      ' This is the last column added. CreateColumns adds 25 view columns in all, one for each of
      ' the 25 columns that K260Table creates.
      Me._K260_WIDTHIDColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K260_WIDTHID", mt.WIDTHIDColumn, Nothing, 0)
      Me.Columns.Add(Me._K260_WIDTHIDColumn)

    End Sub

    ''' <summary>
    ''' Passes Me as the container together with the inner row. The K260RowView accessors cast their
    ''' container to K260View to reach the column properties below.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' Throws InvalidCastException if the inner row is not a K260Row.
      Return New K260RowView(Me, DirectCast(innerRow, K260Table.K260Row))
    End Function

#End Region

#Region "*** properties ***"

    ''' <summary>
    ''' These read-only properties hand out the fields that CreateColumns set. The K260RowView
    ''' accessors read through these properties, not through the fields.
    ''' </summary>
    Public ReadOnly Property K260_ANZZEICHColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_ANZZEICHColumn
      End Get
    End Property

    Public ReadOnly Property K260_ANZZEICHIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_ANZZEICHIDColumn
      End Get
    End Property

    ''' <summary>
    ''' K260RowView.K260_BEZ reads and writes through the column returned here.
    ''' </summary>
    Public ReadOnly Property K260_BEZColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_BEZColumn
      End Get
    End Property

    Public ReadOnly Property K260_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property K260_BEZIDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_BEZIDColumn
      End Get
    End Property

    ''' <summary>
    ''' This property and the other two DATUMÄN properties, plus DATUMZU, expose the view's Date
    ''' columns. K260RowView offers typed Date properties over them.
    ''' </summary>
    Public ReadOnly Property K260_DATUMÄN1Column As Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return Me._K260_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property K260_DATUMÄN2Column As Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return Me._K260_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property K260_DATUMÄN3Column As Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return Me._K260_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property K260_DATUMZUColumn As Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return Me._K260_DATUMZUColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps the table's FELDNAMEDBColumn. K260RowView.K260_FELDNAMEDB goes through it.
    ''' </summary>
    Public ReadOnly Property K260_FELDNAMEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_FELDNAMEDBColumn
      End Get
    End Property

    Public ReadOnly Property K260_FELDTYPColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_FELDTYPColumn
      End Get
    End Property

    Public ReadOnly Property K260_FITABFLDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_FITABFLDColumn
      End Get
    End Property

    Public ReadOnly Property K260_FITABIDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_FITABIDColumn
      End Get
    End Property

    ''' <summary>
    ''' Integer column. CreateColumns built it with default 0.
    ''' </summary>
    Public ReadOnly Property K260_LISTUNGColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_LISTUNGColumn
      End Get
    End Property

    Public ReadOnly Property K260_MITIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_MITIDColumn
      End Get
    End Property

    ''' <summary>
    ''' K260RowView.K260_PKEY goes through this column, which CreateColumns built around the table's
    ''' key column.
    ''' </summary>
    Public ReadOnly Property K260_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property K260_UCASEFLDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_UCASEFLDColumn
      End Get
    End Property

    Public ReadOnly Property K260_UCASEIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_UCASEIDColumn
      End Get
    End Property

    Public ReadOnly Property K260_UPDATYPColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_UPDATYPColumn
      End Get
    End Property

    ''' <summary>
    ''' First of the four string USER columns. Each is a wrapper that CreateColumns created around
    ''' the table column of the same base name.
    ''' </summary>
    Public ReadOnly Property K260_USERÄN1Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property K260_USERÄN2Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property K260_USERÄN3Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property K260_USERZUColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K260_USERZUColumn
      End Get
    End Property

    Public ReadOnly Property K260_WIDTHColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_WIDTHColumn
      End Get
    End Property

    ''' <summary>
    ''' The last of the 25 column properties. Each matches exactly one column of K260Table.
    ''' </summary>
    Public ReadOnly Property K260_WIDTHIDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return Me._K260_WIDTHIDColumn
      End Get
    End Property

    ''' <summary>
    ''' Rows of this view are K260RowView, each wrapping a K260Row of the inner table, as NewRow
    ''' shows.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Reports K260RowView, the type that NewRow builds, rather than the inner table's K260Row.
        Return GetType(K260RowView)
      End Get
    End Property

#End Region

#Region "*** K260Table (inner table) ***"
    ''' <summary>
    ''' K260Table class
    ''' </summary>
    Public Class K260Table
      Inherits Data.Specialized.ModelTable

#Region "*** fields***"

      ''' PKEY column
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)

      ''' DATUMÄN1 column
      Public ReadOnly DATUMÄN1Column As Data.Generic.ModelColumn(Of Date)

      ''' USERÄN1 column
      Public ReadOnly USERÄN1Column As Data.Generic.ModelColumn(Of String)

      ''' DATUMÄN2 column
      Public ReadOnly DATUMÄN2Column As Data.Generic.ModelColumn(Of Date)

      ''' USERÄN2 column
      Public ReadOnly USERÄN2Column As Data.Generic.ModelColumn(Of String)

      ''' DATUMÄN3 column
      Public ReadOnly DATUMÄN3Column As Data.Generic.ModelColumn(Of Date)

      ''' USERÄN3 column
      Public ReadOnly USERÄN3Column As Data.Generic.ModelColumn(Of String)

      ''' DATUMZU column
      Public ReadOnly DATUMZUColumn As Data.Generic.ModelColumn(Of Date)

      ''' USERZU column
      Public ReadOnly USERZUColumn As Data.Generic.ModelColumn(Of String)

      ''' BEZEICHNUNG column
      Public ReadOnly BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String)

      ''' LISTUNG column
      Public ReadOnly LISTUNGColumn As Data.Generic.ModelColumn(Of Integer)

      ''' UPDATYP column
      Public ReadOnly UPDATYPColumn As Data.Generic.ModelColumn(Of Integer)

      ''' BEZID column
      Public ReadOnly BEZIDColumn As Data.Generic.ModelColumn(Of String)

      ''' ANZZEICHID column
      Public ReadOnly ANZZEICHIDColumn As Data.Generic.ModelColumn(Of Integer)

      ''' UCASEID column
      Public ReadOnly UCASEIDColumn As Data.Generic.ModelColumn(Of Integer)

      ''' WIDTHID column
      Public ReadOnly WIDTHIDColumn As Data.Generic.ModelColumn(Of Integer)

      ''' FITABID column
      Public ReadOnly FITABIDColumn As Data.Generic.ModelColumn(Of String)

      ''' WIDTH column
      Public ReadOnly WIDTHColumn As Data.Generic.ModelColumn(Of Integer)

      ''' FELDTYP column
      Public ReadOnly FELDTYPColumn As Data.Generic.ModelColumn(Of Integer)

      ''' MITID column
      Public ReadOnly MITIDColumn As Data.Generic.ModelColumn(Of Integer)

      ''' FELDNAMEDB column
      Public ReadOnly FELDNAMEDBColumn As Data.Generic.ModelColumn(Of String)

      ''' BEZ column
      Public ReadOnly BEZColumn As Data.Generic.ModelColumn(Of String)

      ''' ANZZEICH column
      Public ReadOnly ANZZEICHColumn As Data.Generic.ModelColumn(Of Integer)

      ''' UCASEFLD column
      Public ReadOnly UCASEFLDColumn As Data.Generic.ModelColumn(Of Integer)

      ''' FITABFLD column
      Public ReadOnly FITABFLDColumn As Data.Generic.ModelColumn(Of String)

#End Region

#Region "*** constructors ***"

      ''' <summary>
      ''' .ctor K260Table without document
      ''' </summary>
      Protected Sub New()
        ' Clone uses this constructor. It creates the same columns but no child tables and no
        ' relations, so a cloned table has neither. Keep its column list in step with the document
        ' constructor.
        MyBase.New("K260")

        ' The column objects are built before AddColumns runs, because AddColumns only adds the
        ' existing fields and would pass Nothing for any field not yet set.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        ' PKEY is the only key column; InitRow fills it for every new row.
        Me.PKEYColumn.IsPKey = True
        ' The DATUMÄN and USERÄN columns are created in Date-and-user pairs. AddColumns adds them
        ' in the same paired order.
        Me.DATUMÄN1Column = New Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
        Me.USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
        Me.DATUMÄN2Column = New Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
        Me.USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
        Me.DATUMÄN3Column = New Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
        Me.USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
        ' DATUMZU and USERZU form the last Date-and-user pair.
        Me.DATUMZUColumn = New Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
        Me.USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
        ' BEZEICHNUNG is a String column with default Nothing, like every string column in this
        ' table.
        Me.BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ' LISTUNG is the first Integer column. Every Integer column here gets 0 as its default,
        ' while the String and Date columns get Nothing.
        Me.LISTUNGColumn = New Data.Generic.ModelColumn(Of Integer)("LISTUNG", 0)
        Me.UPDATYPColumn = New Data.Generic.ModelColumn(Of Integer)("UPDATYP", 0)
        Me.BEZIDColumn = New Data.Generic.ModelColumn(Of String)("BEZID", Nothing)
        ' ANZZEICHID, UCASEID and WIDTHID are Integer columns with default 0. Their view
        ' counterparts in CreateColumns also use 0.
        Me.ANZZEICHIDColumn = New Data.Generic.ModelColumn(Of Integer)("ANZZEICHID", 0)
        Me.UCASEIDColumn = New Data.Generic.ModelColumn(Of Integer)("UCASEID", 0)
        Me.WIDTHIDColumn = New Data.Generic.ModelColumn(Of Integer)("WIDTHID", 0)
        ' FITABID is a String column, created between two Integer columns.
        Me.FITABIDColumn = New Data.Generic.ModelColumn(Of String)("FITABID", Nothing)
        Me.WIDTHColumn = New Data.Generic.ModelColumn(Of Integer)("WIDTH", 0)
        Me.FELDTYPColumn = New Data.Generic.ModelColumn(Of Integer)("FELDTYP", 0)
        Me.MITIDColumn = New Data.Generic.ModelColumn(Of Integer)("MITID", 0)
        Me.FELDNAMEDBColumn = New Data.Generic.ModelColumn(Of String)("FELDNAMEDB", Nothing)
        ' BEZ is created near the end here, although the view adds it third.
        Me.BEZColumn = New Data.Generic.ModelColumn(Of String)("BEZ", Nothing)
        Me.ANZZEICHColumn = New Data.Generic.ModelColumn(Of Integer)("ANZZEICH", 0)
        Me.UCASEFLDColumn = New Data.Generic.ModelColumn(Of Integer)("UCASEFLD", 0)
        ' FITABFLD is the last column built and the last one that AddColumns adds.
        Me.FITABFLDColumn = New Data.Generic.ModelColumn(Of String)("FITABFLD", Nothing)

        'add columns...
        Me.AddColumns()

        'init this class table...
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' .ctor K260Table within document
      ''' </summary>
      Public Sub New(ByVal document As K260Document)
        ' Builds the full table in a fixed order: columns, then child tables, then the relations
        ' between them, then InitClass.
        MyBase.New("K260", document)

        ' This list repeats the protected constructor's list column for column and default for
        ' default, so a clone has the same columns as the table it was made from.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        ' IsPKey is set right after the column is created and before AddColumns, in the same order
        ' as in the protected constructor.
        Me.PKEYColumn.IsPKey = True
        Me.DATUMÄN1Column = New Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
        Me.USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
        Me.DATUMÄN2Column = New Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
        Me.USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
        Me.DATUMÄN3Column = New Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
        Me.USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
        Me.DATUMZUColumn = New Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
        Me.USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
        Me.BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ' LISTUNG and UPDATYP are Integer columns with default 0.
        Me.LISTUNGColumn = New Data.Generic.ModelColumn(Of Integer)("LISTUNG", 0)
        Me.UPDATYPColumn = New Data.Generic.ModelColumn(Of Integer)("UPDATYP", 0)
        Me.BEZIDColumn = New Data.Generic.ModelColumn(Of String)("BEZID", Nothing)
        Me.ANZZEICHIDColumn = New Data.Generic.ModelColumn(Of Integer)("ANZZEICHID", 0)
        Me.UCASEIDColumn = New Data.Generic.ModelColumn(Of Integer)("UCASEID", 0)
        Me.WIDTHIDColumn = New Data.Generic.ModelColumn(Of Integer)("WIDTHID", 0)
        ' FITABID keeps the same position as in the protected constructor, so both constructors
        ' produce one column order.
        Me.FITABIDColumn = New Data.Generic.ModelColumn(Of String)("FITABID", Nothing)
        Me.WIDTHColumn = New Data.Generic.ModelColumn(Of Integer)("WIDTH", 0)
        Me.FELDTYPColumn = New Data.Generic.ModelColumn(Of Integer)("FELDTYP", 0)
        Me.MITIDColumn = New Data.Generic.ModelColumn(Of Integer)("MITID", 0)
        Me.FELDNAMEDBColumn = New Data.Generic.ModelColumn(Of String)("FELDNAMEDB", Nothing)
        Me.BEZColumn = New Data.Generic.ModelColumn(Of String)("BEZ", Nothing)
        Me.ANZZEICHColumn = New Data.Generic.ModelColumn(Of Integer)("ANZZEICH", 0)
        Me.UCASEFLDColumn = New Data.Generic.ModelColumn(Of Integer)("UCASEFLD", 0)
        ' After AddColumns, this table has 25 columns, which matches the 25 view columns that
        ' K260View.CreateColumns builds.
        Me.FITABFLDColumn = New Data.Generic.ModelColumn(Of String)("FITABFLD", Nothing)

        'add columns...
        Me.AddColumns()

        'create child tables...
        Me.CreateChildTables()

        'create relations...
        Me.CreateRelation("K260_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        ' Both relations find the child tables by the names USERDATAENIDBER and USERDATZUIDBER, so
        ' CreateChildTables has to run before them. Each relation joins this table's PKEY to the
        ' child's REFPKEY.
        Me.CreateRelation("K260_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

        'init this class table...
        Me.InitClass()

      End Sub

#End Region

#Region "*** methods ***"

      ''' <summary>
      ''' Clone this table without data
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        ' The copy comes from the protected constructor, so it has no child tables and no
        ' relations.
        Return InitClone(New K260Table())

      End Function

      ''' <summary>
      ''' Add columns to table K260
      ''' </summary>
      Protected Sub AddColumns()
        ' The order of these Add calls fixes the column order in this table. The view adds its own
        ' columns in a different, alphabetical order.
        Me.Columns.Add(Me.PKEYColumn)
        ' DATUMÄN1 follows PKEY. From here the Date columns and the user columns alternate in
        ' pairs up to USERZU.
        Me.Columns.Add(Me.DATUMÄN1Column)
        Me.Columns.Add(Me.USERÄN1Column)
        Me.Columns.Add(Me.DATUMÄN2Column)
        Me.Columns.Add(Me.USERÄN2Column)
        Me.Columns.Add(Me.DATUMÄN3Column)
        Me.Columns.Add(Me.USERÄN3Column)
        Me.Columns.Add(Me.DATUMZUColumn)
        Me.Columns.Add(Me.USERZUColumn)
        ' BEZEICHNUNG starts the mixed run of String and Integer columns after the Date and user
        ' pairs.
        Me.Columns.Add(Me.BEZEICHNUNGColumn)
        Me.Columns.Add(Me.LISTUNGColumn)
        Me.Columns.Add(Me.UPDATYPColumn)
        Me.Columns.Add(Me.BEZIDColumn)
        ' ANZZEICHID, UCASEID and WIDTHID are added next to each other, with FITABID after them.
        Me.Columns.Add(Me.ANZZEICHIDColumn)
        Me.Columns.Add(Me.UCASEIDColumn)
        Me.Columns.Add(Me.WIDTHIDColumn)
        Me.Columns.Add(Me.FITABIDColumn)
        ' WIDTH is added well after WIDTHID, although the view puts the two next to each other.
        Me.Columns.Add(Me.WIDTHColumn)
        Me.Columns.Add(Me.FELDTYPColumn)
        Me.Columns.Add(Me.MITIDColumn)
        Me.Columns.Add(Me.FELDNAMEDBColumn)
        Me.Columns.Add(Me.BEZColumn)
        Me.Columns.Add(Me.ANZZEICHColumn)
        Me.Columns.Add(Me.UCASEFLDColumn)
        ' FITABFLD is added last, as the 25th column.
        Me.Columns.Add(Me.FITABFLDColumn)

      End Sub

      ''' <summary>
      ''' Each child table is built with this table as parent. The relations in the document
      ''' constructor then look them up by name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        'create inner tables...
        Dim userdataenidberTable As New USERDATAENIDBERTable(Me)
        ' Neither child table is kept in a field. Both are reached by name later, in the document
        ' constructor's relations and in K260Row's child-row getters through
        ' GetSafeChildTableProperties.
        Dim userdatzuidberTable As New USERDATZUIDBERTable(Me)

      End Sub

      ''' <summary>
      ''' Always returns a view over this whole table; parentRelation and parentRow are not passed
      ''' on.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
        ' Uses the table overload of K260View, so the view wraps this table itself. The document
        ' overload would build a new K260Table instead.
        Return New K260View(Me)

      End Function

      ''' <summary>
      ''' New K260 rows take initialPrimaryKeyValue, whereas the child tables key new rows by
      ''' RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        'init primary key column (required!)...
        result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
        ' Returns the row it was given, so NewRow can pass on InitRow's result directly.
        Return result

      End Function

      ''' <summary>
      ''' NewRow does not add the row to the table. K260Row's child getters follow the same pattern
      ''' with child rows: they call NewRow, set the keys and only then call AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Every row made here has its key set before the caller receives it.
        Return InitRow(New K260Row(Me))
      End Function

#End Region

#Region "*** properties ***"

      ''' <summary>
      ''' K260Row is the type that NewRow builds, so RowType and NewRow agree.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(K260Row)
        End Get
      End Property

      ''' <summary>
      ''' Unlike the two child tables, which report Current, this table reports Document.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Document
        End Get
      End Property

#End Region

#Region "*** K260Row (inner table row) ***"

      ''' <summary>
      ''' K260Row class
      ''' </summary>
      Public Class K260Row
        Inherits Data.ModelRow

#Region "*** constructors/destructors ***"

        ''' <summary>
        ''' K260Table.NewRow passes Me here. Each property below casts the container back to
        ''' K260Table to reach that table's column fields.
        ''' </summary>
        Public Sub New(ByVal table As K260Table)
          MyBase.New(table)

        End Sub

#End Region

#Region "*** properties ***"

        ''' <summary>
        ''' PKEY is the value that both child getters look up in REFPKEY and copy into new child
        ''' rows. Changing it therefore changes which child rows LastModifiedBy and Author reach.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' Every accessor casts the container to K260Table and throws InvalidCastException if
            ' the row belongs to another table type.
            Return Me.Get(DirectCast(Me._container, K260Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Date property over the table's DATUMÄN1Column. Like every property here, it delegates to
        ''' the base Get and Set with a column of the container.
        ''' </summary>
        Public Property DATUMÄN1 As Date
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).DATUMÄN1Column)
          End Get
          Set(value As Date)
            Me.Set(DirectCast(Me._container, K260Table).DATUMÄN1Column, value)
          End Set
        End Property

        ''' <summary>
        ''' String property over the table's USERÄN1Column.
        ''' </summary>
        Public Property USERÄN1 As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).USERÄN1Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As Date
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).DATUMÄN2Column)
          End Get
          Set(value As Date)
            Me.Set(DirectCast(Me._container, K260Table).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).USERÄN2Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As Date
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).DATUMÄN3Column)
          End Get
          Set(value As Date)
            Me.Set(DirectCast(Me._container, K260Table).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).USERÄN3Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).USERÄN3Column, value)
          End Set
        End Property

        ''' <summary>
        ''' DATUMZU is the Date column paired with USERZU, both in AddColumns and in the field list.
        ''' </summary>
        Public Property DATUMZU As Date
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).DATUMZUColumn)
          End Get
          Set(value As Date)
            Me.Set(DirectCast(Me._container, K260Table).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).USERZUColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).USERZUColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' LISTUNG is an Integer column. Its column was created with default 0 in both table
        ''' constructors.
        ''' </summary>
        Public Property LISTUNG As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).LISTUNGColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).LISTUNGColumn, value)
          End Set
        End Property

        Public Property UPDATYP As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).UPDATYPColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).UPDATYPColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' BEZID is a String column, created with default Nothing.
        ''' </summary>
        Public Property BEZID As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).BEZIDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).BEZIDColumn, value)
          End Set
        End Property

        Public Property ANZZEICHID As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).ANZZEICHIDColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).ANZZEICHIDColumn, value)
          End Set
        End Property

        Public Property UCASEID As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).UCASEIDColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).UCASEIDColumn, value)
          End Set
        End Property

        Public Property WIDTHID As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).WIDTHIDColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).WIDTHIDColumn, value)
          End Set
        End Property

        Public Property FITABID As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).FITABIDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).FITABIDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' WIDTH is an Integer column with default 0. It is separate from WIDTHID, which has its
        ''' own column.
        ''' </summary>
        Public Property WIDTH As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).WIDTHColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).WIDTHColumn, value)
          End Set
        End Property

        Public Property FELDTYP As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).FELDTYPColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).FELDTYPColumn, value)
          End Set
        End Property

        Public Property MITID As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).MITIDColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).MITIDColumn, value)
          End Set
        End Property

        Public Property FELDNAMEDB As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).FELDNAMEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).FELDNAMEDBColumn, value)
          End Set
        End Property

        Public Property BEZ As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).BEZColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).BEZColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ANZZEICH is an Integer column. It is separate from ANZZEICHID, which is a column of its
        ''' own.
        ''' </summary>
        Public Property ANZZEICH As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).ANZZEICHColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).ANZZEICHColumn, value)
          End Set
        End Property

        Public Property UCASEFLD As Integer
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).UCASEFLDColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, K260Table).UCASEFLDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' FITABFLD is the last of the 25 column properties, in the same order as AddColumns.
        ''' </summary>
        Public Property FITABFLD As String
          Get
            Return Me.Get(DirectCast(Me._container, K260Table).FITABFLDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, K260Table).FITABFLDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Looks up the child row whose REFPKEY equals this row's current PKEY. If there is none,
        ''' it creates and adds one, so even reading LastModifiedBy or LastModifiedBy_DESC can add a
        ''' row to the child table.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' res is assigned on both branches of the Select, so the getter always returns a row.
            Dim res As USERDATAENIDBERTable.USERDATAENIDBERRow
            ' Finds the child table by name on this row. DirectCast throws InvalidCastException if
            ' the table found under USERDATAENIDBER is not a USERDATAENIDBERTable.
            Dim table As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

            ' Uses the index on the child's REFPKEY column to collect every child row whose
            ' REFPKEY equals this row's PKEY. For example, with PKEY "A1" and one child whose
            ' REFPKEY is "A1", rows.Count is 1.
            Dim rows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            ' When several child rows match, only the first is used; the others are never read or
            ' written here.
            Select Case rows.Count
              ' Example: PKEY is "A1" and no child has REFPKEY "A1". A child is then created,
              ' given a fresh GUID as PKEY and "A1" as REFPKEY, and added to the child table.
              Case 0
                'create a new USERDATAENIDBER row...
                res = DirectCast(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                ' Replaces the RowIdentifier key that InitRow gave the new child with a fresh GUID
                ' in "N" format, which is 32 hex digits with no hyphens.
                res.PKEY = Guid.NewGuid().ToString("N")
                ' The link is the PKEY value at this moment. If PKEY changes later, this child no
                ' longer matches, and the next access creates another one.
                res.REFPKEY = Me.PKEY
                ' Both keys are set before AddRow, so the row enters the child table with PKEY and
                ' REFPKEY already filled.
                table.AddRow(res)

              ' Reached for a count of one or more.
              Case Else
                ' Takes the first row that the index returns for this PKEY. With a single match,
                ' that is the only row.
                res = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)

            End Select
            ' The caller gets the same row object that the child table holds, so writes through it
            ' change that table.
            Return res

          End Get
        End Property

        ''' <summary>
        ''' Reads and writes go to VALUEDB of the child row found or created by USERDATAENIDBER_Row,
        ''' not to a column of this table.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            ' A read goes through USERDATAENIDBER_Row. On a row that has no child yet, this read
            ' adds a child, and the value returned is that child's VALUEDB, whose column was
            ' created with default Nothing.
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates USERDATAENIDBER_Row once, so the comparison and both assignments act
            ' on the same child row.
            With Me.USERDATAENIDBER_Row
              ' Writes only when Compare.String reports a difference, so assigning the current
              ' value leaves the child row untouched.
              If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                ' VALUEDB is written first and VALUE second, and both receive the same string.
                .VALUEDB = value
                ' VALUE gets the same raw value as VALUEDB, so after a set through this property
                ' LastModifiedBy_DESC returns exactly what was assigned.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, not VALUEDB. The two can differ when the child row was filled other than
        ''' through the LastModifiedBy setter.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            ' Like the LastModifiedBy getter, this read can create the child row on the first
            ' access for a given PKEY.
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Uses the same lookup-or-create rule as USERDATAENIDBER_Row, against the USERDATZUIDBER
        ''' child table, so reading Author or Author_DESC can also add a child row.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' res is assigned in both branches, so this getter also never returns an unset row.
            Dim res As USERDATZUIDBERTable.USERDATZUIDBERRow
            ' Looks the table up under USERDATZUIDBER, the same name that the document
            ' constructor's second relation uses. A table of any other type under that name makes
            ' DirectCast throw.
            Dim table As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

            ' Same REFPKEY index lookup as in USERDATAENIDBER_Row. The two child tables are looked
            ' up separately, so a K260 row can have a child in one table and none in the other.
            Dim rows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            ' When several child rows match, only the first is used.
            Select Case rows.Count
              ' No match for this PKEY, so a new child is built and added.
              Case 0
                'create a new USERDATZUIDBER row...
                res = DirectCast(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                ' Replaces the RowIdentifier key from InitRow with a 32-digit GUID in "N" format.
                res.PKEY = Guid.NewGuid().ToString("N")
                ' Binds the child to the current PKEY; a later PKEY change leaves this child
                ' unmatched.
                res.REFPKEY = Me.PKEY
                ' Added only after both keys are set, as in USERDATAENIDBER_Row.
                table.AddRow(res)

              ' Reached when at least one child matches.
              Case Else
                ' The first matching row is returned and any further matches are left alone.
                res = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)

            End Select
            ' The returned row is the one held in the child table, so writes through Author reach
            ' that table.
            Return res

          End Get
        End Property

        ''' <summary>
        ''' Backed by VALUEDB of the USERDATZUIDBER child row, not by a column of this table.
        ''' </summary>
        Public Property Author As String
          Get
            ' The first read for a PKEY creates the USERDATZUIDBER child if none matches. The
            ' value returned is then that child's VALUEDB.
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates USERDATZUIDBER_Row once, so the comparison and both writes use one
            ' child row.
            With Me.USERDATZUIDBER_Row
              ' Skips the write when Compare.String finds the stored value equal to the new one.
              If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                ' VALUEDB is written before VALUE, and both get the same string.
                .VALUEDB = value
                ' VALUE mirrors the raw value, so Author_DESC equals Author after a set through
                ' here.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which can differ from VALUEDB if the child row was filled elsewhere.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            ' Reading this can add a USERDATZUIDBER child, just as the Author getter can.
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "*** USERDATAENIDBERTable (inner table) ***"
    ''' <summary>
    ''' USERDATAENIDBERTable class
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits Data.Specialized.ModelTable

#Region "*** fields***"

      ''' PKEY column
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)

      ''' REFPKEY column
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)

      ''' IDX column
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)

      ''' ID column
      Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)

      ''' IDFIC column
      Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)

      ''' IDQMODE column
      Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)

      ''' IDINFOCONDPARAM column
      Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)

      ''' IDDB column
      Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUE column
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEFIC column
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEQMODE column
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEINFOCONDPARAM column
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEDB column
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

#End Region

#Region "*** constructors ***"

      ''' <summary>
      ''' .ctor USERDATAENIDBERTable without document
      ''' </summary>
      Protected Sub New()
        ' Clone uses this constructor; the table it builds has no parent table.
        MyBase.New("USERDATAENIDBER")

        ' A child row's PKEY is first set by InitRow to RowIdentifier. K260Row replaces it with a
        ' GUID when it creates the child.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        ' REFPKEY holds the PKEY of the K260 row this child belongs to. K260Row finds children
        ' through an index on this column.
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ' IDX is the only Integer column of this table and has default 0. The other twelve columns
        ' are strings with default Nothing.
        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        ' VALUE and VALUEDB are the two columns that K260Row's LastModifiedBy properties read and
        ' write.
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ' VALUEDB is created last and added last.
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        'add columns...
        Me.AddColumns()

        'init this class table...
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' .ctor USERDATAENIDBERTable within table K260Table
      ''' </summary>
      Public Sub New(ByVal parentTable As K260Table)
        ' CreateChildTables in K260Table calls this constructor with that table as parent.
        MyBase.New("USERDATAENIDBER", parentTable)

        ' Builds the same 13 columns as the protected constructor, so a clone matches the table it
        ' came from.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        ' PKEY is this table's key column, the one that InitRow fills from RowIdentifier.
        Me.PKEYColumn.IsPKey = True
        ' K260Table's first relation targets this column through Me.Column("USERDATAENIDBER",
        ' "REFPKEY").
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ' The last column here, and the last that AddColumns adds.
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        'add columns...
        Me.AddColumns()

        'init this class table...
        Me.InitClass()

      End Sub

#End Region

#Region "*** methods ***"

      ''' <summary>
      ''' Clone this table without data
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        ' The copy has the same columns but comes from the parentless constructor.
        Return InitClone(New USERDATAENIDBERTable())

      End Function

      ''' <summary>
      ''' Add columns to table USERDATAENIDBER
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY goes in first and REFPKEY second. The remaining columns follow in the order they
        ' were created.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        ' VALUEDB is added last, so it is the 13th column.
        Me.Columns.Add(Me.VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Keys each new row by its RowIdentifier. For children that K260Row creates, this key is
      ''' overwritten with a GUID before AddRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        'init primary key column (required!)...
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        ' Returns the row it was given, so NewRow can hand it straight back.
        Return result

      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' The result is always a USERDATAENIDBERRow, which is why the DirectCast in K260Row's
        ' getter succeeds for rows made here.
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

#End Region

#Region "*** properties ***"

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Matches the type that NewRow builds.
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Unlike K260Table, which reports Document, this table reports Current.
          Return PatConstants.enumTableKind.Current
        End Get
      End Property

#End Region

#Region "*** USERDATAENIDBERRow (inner table row) ***"

      ''' <summary>
      ''' USERDATAENIDBERRow class
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits Data.ModelRow

#Region "*** constructors/destructors ***"

        ''' <summary>
        ''' USERDATAENIDBERTable.NewRow passes Me here. Each property below casts the container back
        ''' to that table type.
        ''' </summary>
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)

        End Sub

#End Region

#Region "*** properties ***"

        ''' <summary>
        ''' PKEY is this child's own key. REFPKEY, below, is what links the child to a K260 row.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' Every accessor casts the container to USERDATAENIDBERTable and throws
            ' InvalidCastException for rows of any other table type.
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY must equal a K260 row's current PKEY for that row's getter to find this child.
        ''' K260Row sets it only when it creates the child.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer property. Its column was created with default 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The LastModifiedBy setter writes this column along with VALUEDB, and LastModifiedBy_DESC
        ''' reads it.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' LastModifiedBy reads this column directly, and its setter compares the stored value here
        ''' with the new one before it writes.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "*** USERDATZUIDBERTable (inner table) ***"
    ''' <summary>
    ''' USERDATZUIDBERTable class
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits Data.Specialized.ModelTable

#Region "*** fields***"

      ''' PKEY column
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)

      ''' REFPKEY column
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)

      ''' IDX column
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)

      ''' ID column
      Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)

      ''' IDFIC column
      Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)

      ''' IDQMODE column
      Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)

      ''' IDINFOCONDPARAM column
      Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)

      ''' IDDB column
      Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUE column
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEFIC column
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEQMODE column
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEINFOCONDPARAM column
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)

      ''' VALUEDB column
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

#End Region

#Region "*** constructors ***"

      ''' <summary>
      ''' .ctor USERDATZUIDBERTable without document
      ''' </summary>
      Protected Sub New()
        ' Clone uses this constructor; the table it builds has no parent table.
        MyBase.New("USERDATZUIDBER")

        ' As in the other child table, InitRow later fills this key with RowIdentifier.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        ' REFPKEY links a child to its K260 row. The USERDATZUIDBER_Row getter looks children up
        ' by it.
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ' IDX is again the only Integer column, default 0. The other twelve columns are strings
        ' with default Nothing.
        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        ' Author_DESC reads VALUE, and the Author setter writes it.
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ' VALUEDB backs Author and is the last column created.
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        'add columns...
        Me.AddColumns()

        'init this class table...
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' .ctor USERDATZUIDBERTable within table K260Table
      ''' </summary>
      Public Sub New(ByVal parentTable As K260Table)
        ' CreateChildTables in K260Table calls this constructor with that table as parent.
        MyBase.New("USERDATZUIDBER", parentTable)

        ' Same 13 columns in the same order as the protected constructor.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        ' K260Table's second relation targets this column through Me.Column("USERDATZUIDBER",
        ' "REFPKEY").
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ' After AddColumns, this table has the same columns as USERDATAENIDBERTable, under a
        ' different table name.
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        'add columns...
        Me.AddColumns()

        'init this class table...
        Me.InitClass()

      End Sub

#End Region

#Region "*** methods ***"

      ''' <summary>
      ''' Clone this table without data
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        ' The copy has the same columns but comes from the parentless constructor.
        Return InitClone(New USERDATZUIDBERTable())

      End Function

      ''' <summary>
      ''' Add columns to table USERDATZUIDBER
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY first, REFPKEY second, then the columns in the order they were created.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        ' VALUEDB is the 13th and last column.
        Me.Columns.Add(Me.VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Gives each new row its RowIdentifier as key. For children that K260Row creates, a GUID
      ''' replaces it before the row is added.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        'init primary key column (required!)...
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        ' Hands back the same row, already keyed.
        Return result

      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Always builds a USERDATZUIDBERRow, so the cast in K260Row.USERDATZUIDBER_Row succeeds
        ' for rows made here.
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

#End Region

#Region "*** properties ***"

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Matches the row type that NewRow builds.
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the same kind as USERDATAENIDBERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Current
        End Get
      End Property

#End Region

#Region "*** USERDATZUIDBERRow (inner table row) ***"

      ''' <summary>
      ''' USERDATZUIDBERRow class
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits Data.ModelRow

#Region "*** constructors/destructors ***"

        ''' <summary>
        ''' USERDATZUIDBERTable.NewRow passes Me. The properties cast it back to that table type.
        ''' </summary>
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)

        End Sub

#End Region

#Region "*** properties ***"

        ''' <summary>
        ''' The child's own key, which differs from REFPKEY, the link to the K260 row.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' Every accessor casts the container to USERDATZUIDBERTable and throws
            ' InvalidCastException for rows of any other table type.
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Only a child whose REFPKEY equals a K260 row's current PKEY is found by that row's
        ''' Author properties.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer property. Its column was created with default 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written by the Author setter together with VALUEDB, and read by Author_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Author reads this column directly, and its setter compares the stored value here with
        ''' the new one before it writes.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class
#End Region

#Region "*** K260RowView ***"

    ''' <summary>
    ''' K260RowView class
    ''' </summary>
    Partial Public Class K260RowView
      Inherits Data.ModelRowView

#Region "*** properties ***"

      ''' <summary>
      ''' Each DisplayName drops the K260_ prefix, so bound controls show the bare table column
      ''' name.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("ANZZEICH")>
      Public Property K260_ANZZEICH As Integer
        Get
          ' Every accessor casts the container to K260View and throws InvalidCastException if the
          ' row view belongs to another view type.
          Return Me.Get(DirectCast(Me._container, K260View).K260_ANZZEICHColumn)
        End Get
        Set(value As Integer)
          ' Writes through the view's K260_ANZZEICHColumn, which CreateColumns built around the
          ' table's ANZZEICHColumn.
          Me.Set(DirectCast(Me._container, K260View).K260_ANZZEICHColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Backed by K260_ANZZEICHIDColumn. If CreateColumns has not run, that property returns
      ''' Nothing, and Nothing is what Get and Set receive.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("ANZZEICHID")>
      Public Property K260_ANZZEICHID As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_ANZZEICHIDColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_ANZZEICHIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' String property over the view column that wraps the table's BEZColumn.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("BEZ")>
      Public Property K260_BEZ As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_BEZColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_BEZColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property K260_BEZEICHNUNG As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("BEZID")>
      Public Property K260_BEZID As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_BEZIDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_BEZIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The DATUMÄN properties and DATUMZU are typed Date and go through the view's Date columns.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("DATUMÄN1")>
      Public Property K260_DATUMÄN1 As Date
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_DATUMÄN1Column)
        End Get
        Set(value As Date)
          Me.Set(DirectCast(Me._container, K260View).K260_DATUMÄN1Column, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("DATUMÄN2")>
      Public Property K260_DATUMÄN2 As Date
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_DATUMÄN2Column)
        End Get
        Set(value As Date)
          Me.Set(DirectCast(Me._container, K260View).K260_DATUMÄN2Column, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("DATUMÄN3")>
      Public Property K260_DATUMÄN3 As Date
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_DATUMÄN3Column)
        End Get
        Set(value As Date)
          Me.Set(DirectCast(Me._container, K260View).K260_DATUMÄN3Column, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("DATUMZU")>
      Public Property K260_DATUMZU As Date
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_DATUMZUColumn)
        End Get
        Set(value As Date)
          Me.Set(DirectCast(Me._container, K260View).K260_DATUMZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' String property over K260_FELDNAMEDBColumn.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("FELDNAMEDB")>
      Public Property K260_FELDNAMEDB As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_FELDNAMEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_FELDNAMEDBColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("FELDTYP")>
      Public Property K260_FELDTYP As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_FELDTYPColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_FELDTYPColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("FITABFLD")>
      Public Property K260_FITABFLD As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_FITABFLDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_FITABFLDColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("FITABID")>
      Public Property K260_FITABID As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_FITABIDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_FITABIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer property. The view column behind it was created with default 0.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("LISTUNG")>
      Public Property K260_LISTUNG As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_LISTUNGColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_LISTUNGColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("MITID")>
      Public Property K260_MITID As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_MITIDColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_MITIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes K260_PKEYColumn, which wraps the table column that K260Table.InitRow
      ''' fills for each new row.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PKEY")>
      Public Property K260_PKEY As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_PKEYColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("UCASEFLD")>
      Public Property K260_UCASEFLD As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_UCASEFLDColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_UCASEFLDColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("UCASEID")>
      Public Property K260_UCASEID As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_UCASEIDColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_UCASEIDColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("UPDATYP")>
      Public Property K260_UPDATYP As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_UPDATYPColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_UPDATYPColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The USERÄN properties and K260_USERZU are string properties over the view's USER columns.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("USERÄN1")>
      Public Property K260_USERÄN1 As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_USERÄN1Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_USERÄN1Column, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("USERÄN2")>
      Public Property K260_USERÄN2 As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_USERÄN2Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_USERÄN2Column, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("USERÄN3")>
      Public Property K260_USERÄN3 As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_USERÄN3Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_USERÄN3Column, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("USERZU")>
      Public Property K260_USERZU As String
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_USERZUColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, K260View).K260_USERZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' K260_WIDTH and K260_WIDTHID go through separate view columns.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("WIDTH")>
      Public Property K260_WIDTH As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_WIDTHColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, K260View).K260_WIDTHColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("WIDTHID")>
      Public Property K260_WIDTHID As Integer
        Get
          Return Me.Get(DirectCast(Me._container, K260View).K260_WIDTHIDColumn)
        End Get
        Set(value As Integer)
          ' The last of the 25 row-view properties, one for each view column that CreateColumns
          ' builds.
          Me.Set(DirectCast(Me._container, K260View).K260_WIDTHIDColumn, value)
        End Set
      End Property

#End Region

    End Class
#End Region

    ' end of partial class K260View
  End Class
#End Region

End Namespace

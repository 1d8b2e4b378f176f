' Defines a typed data model for KOMU records: KOMUTable holds the main rows and, when built for a
' document, creates eleven child tables that it links to its PKEY through each child's REFPKEY
' column. KOMUView turns this into one flat view, combining the KOMU columns with columns taken
' from the KIND, SENDER and STATUS child tables. KOMURow reads and writes its own fields through
' the table's column objects. It reaches child rows by looking up this row's PKEY in an index on
' the child's REFPKEY, and creates missing child rows on demand. The lookup tables KIND, SENDER,
' STATUS, USERDATAENIDBER and USERDATZUIDBER are declared here with plain column accessors, and
' KOMURowView exposes each view column as a property with a display name. Order matters
' throughout: columns must be added and child tables created before the relations are defined and
' InitClass runs, and CreateColumns needs the named tables to exist before it wraps their columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.KOMU

    Partial Public Class KOMUView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a new KOMUTable for the document and chains to the table constructor, so a view
        ''' made this way gets a table instance of its own. The KOMUTable document constructor is
        ''' also what creates the KIND, SENDER and STATUS child tables, and CreateColumns later
        ''' needs those tables.
        ''' </summary>
        Public Sub New(ByVal document As KOMUDocument)
            MyClass.New(New KOMUTable(document))
        End Sub

        ''' <summary>
        ''' Hands the table to the base view under the name "KOMU". CreateColumns later finds the
        ''' root table by exactly this name, so the string here and the one in CreateColumns must
        ''' stay the same.
        ''' </summary>
        Public Sub New(ByVal mt As KOMUTable)
            MyBase.New("KOMU", mt)
        End Sub

        ''' <summary>
        ''' Builds the view beneath a row of another view, following the given relation. This
        ''' overload takes the row-view wrapper and the next one takes the raw table row; both pass
        ''' the same "KOMU" name to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMURowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but starts from a KOMUTable.KOMURow instead of its view
        ''' wrapper. The base receives the row and relation unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUTable.KOMURow, ByVal relation As ModelRelation)
            MyBase.New("KOMU", parentRow, relation)
        End Sub

#Region "Columns in Table: KOMU"

        ''' <summary>
        ''' View columns for the KOMU fields. Each one wraps the matching column object of KOMUTable
        ''' and stays Nothing until CreateColumns assigns it. The KOMU_ prefix in the field and
        ''' column names keeps them apart from the same-named VALUE columns of the joined tables.
        ''' </summary>
        Protected _KOMU_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KOMU_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _KOMU_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _KOMU_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _KOMU_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' Wraps the KOMU primary key. This is the value that the REFPKEY column of every child
        ''' table is compared with, both by the relations in KOMUTable and by the lookup properties
        ''' of KOMURow.
        ''' </summary>
        Protected _KOMU_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KOMU_SENDDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _KOMU_STATUSDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _KOMU_TARGETDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _KOMU_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KOMU_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KOMU_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KOMU_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "Columns in Table: KIND"

        ''' <summary>
        ''' Columns taken from the KIND lookup table. KOMURowView shows KIND_VALUEDB under the label
        ''' KIND and KIND_VALUE under KIND_DESC, the same pairing KOMURow uses for its KIND and
        ''' KIND_DESC properties.
        ''' </summary>
        Protected _KIND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KIND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KIND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KIND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _KIND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "Columns in Table: SENDER"

        ''' <summary>
        ''' SENDER columns. SENDER has one column that KIND and STATUS lack, VALUE1, so it
        ''' contributes six view columns instead of five.
        ''' </summary>
        Protected _SENDER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SENDER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SENDER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SENDER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SENDER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SENDER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "Columns in Table: STATUS"

        ''' <summary>
        ''' STATUS columns, the same five as KIND, with VALUE paired to the STATUS_DESC label and
        ''' VALUEDB to STATUS in KOMURowView.
        ''' </summary>
        Protected _STATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _STATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _STATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _STATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _STATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Overrides the base hook that builds the flat column list. It fetches the four source
        ''' tables by name, wraps each needed source column in a view column with a table-prefixed
        ''' name, and appends each to Columns. Columns are added in this order: the KOMU fields
        ''' alphabetically, then the KIND, SENDER and STATUS fields, each group also alphabetical.
        ''' Every field is assigned before its Add call, so the accessor properties return the same
        ''' objects that Columns holds.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast succeeds only if the object stored under "KOMU" is a KOMUTable or a
            ' subclass of it; any other type throws InvalidCastException here, before any column
            ' is built.
            Dim KOMUView_KOMUAlias As KOMUTable = DirectCast(_tables.Value("KOMU"), KOMUTable)
            ' The names "KIND", "SENDER" and "STATUS" are the names the KINDTable, SENDERTable and
            ' STATUSTable constructors pass to their base. They are looked up here the same way as
            ' the root table.
            Dim KOMUView_KINDAlias As KINDTable = DirectCast(_tables.Value("KIND"), KINDTable)
            Dim KOMUView_SENDERAlias As SENDERTable = DirectCast(_tables.Value("SENDER"), SENDERTable)
            Dim KOMUView_STATUSAlias As STATUSTable = DirectCast(_tables.Value("STATUS"), STATUSTable)
            ' A view column is named by its table prefix plus the source field name; for example,
            ' BEZEICHNUNG of KOMU becomes KOMU_BEZEICHNUNG. The second argument is the column
            ' object of KOMUTable that the view column stands for.
            _KOMU_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KOMU_BEZEICHNUNG", KOMUView_KOMUAlias.BEZEICHNUNGColumn)
            Me.Columns.Add(_KOMU_BEZEICHNUNGColumn)
            ' The DATUM columns wrap Date columns of KOMUTable. The view column name keeps the Ä
            ' of the source field name, so any lookup by name must use the same spelling.
            _KOMU_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_DATUMÄN1", KOMUView_KOMUAlias.DATUMÄN1Column)
            Me.Columns.Add(_KOMU_DATUMÄN1Column)
            _KOMU_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_DATUMÄN2", KOMUView_KOMUAlias.DATUMÄN2Column)
            Me.Columns.Add(_KOMU_DATUMÄN2Column)
            _KOMU_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_DATUMÄN3", KOMUView_KOMUAlias.DATUMÄN3Column)
            Me.Columns.Add(_KOMU_DATUMÄN3Column)
            _KOMU_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_DATUMZU", KOMUView_KOMUAlias.DATUMZUColumn)
            Me.Columns.Add(_KOMU_DATUMZUColumn)
            ' The key column is part of the view, so each view row carries the PKEY that its child
            ' rows refer to.
            _KOMU_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KOMU_PKEY", KOMUView_KOMUAlias.PKEYColumn)
            Me.Columns.Add(_KOMU_PKEYColumn)
            _KOMU_SENDDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_SENDDATE", KOMUView_KOMUAlias.SENDDATEColumn)
            Me.Columns.Add(_KOMU_SENDDATEColumn)
            _KOMU_STATUSDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_STATUSDAT", KOMUView_KOMUAlias.STATUSDATColumn)
            Me.Columns.Add(_KOMU_STATUSDATColumn)
            _KOMU_TARGETDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("KOMU_TARGETDATE", KOMUView_KOMUAlias.TARGETDATEColumn)
            Me.Columns.Add(_KOMU_TARGETDATEColumn)
            _KOMU_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KOMU_USERÄN1", KOMUView_KOMUAlias.USERÄN1Column)
            Me.Columns.Add(_KOMU_USERÄN1Column)
            _KOMU_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KOMU_USERÄN2", KOMUView_KOMUAlias.USERÄN2Column)
            Me.Columns.Add(_KOMU_USERÄN2Column)
            _KOMU_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KOMU_USERÄN3", KOMUView_KOMUAlias.USERÄN3Column)
            Me.Columns.Add(_KOMU_USERÄN3Column)
            _KOMU_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KOMU_USERZU", KOMUView_KOMUAlias.USERZUColumn)
            Me.Columns.Add(_KOMU_USERZUColumn)
            ' From here on the source columns belong to the KIND, SENDER and STATUS child tables
            ' rather than to KOMU. This method only picks the columns; it does not say which child
            ' row is paired with a given KOMU row.
            _KIND_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KIND_VALUE", KOMUView_KINDAlias.VALUEColumn)
            Me.Columns.Add(_KIND_VALUEColumn)
            _KIND_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KIND_VALUEDB", KOMUView_KINDAlias.VALUEDBColumn)
            Me.Columns.Add(_KIND_VALUEDBColumn)
            _KIND_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KIND_VALUEFIC", KOMUView_KINDAlias.VALUEFICColumn)
            Me.Columns.Add(_KIND_VALUEFICColumn)
            _KIND_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KIND_VALUEINFOCONDPARAM", KOMUView_KINDAlias.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_KIND_VALUEINFOCONDPARAMColumn)
            _KIND_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KIND_VALUEQMODE", KOMUView_KINDAlias.VALUEQMODEColumn)
            Me.Columns.Add(_KIND_VALUEQMODEColumn)
            ' The SENDER group adds VALUE1 after VALUE, matching the column that only SENDERTable
            ' declares.
            _SENDER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENDER_VALUE", KOMUView_SENDERAlias.VALUEColumn)
            Me.Columns.Add(_SENDER_VALUEColumn)
            _SENDER_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENDER_VALUE1", KOMUView_SENDERAlias.VALUE1Column)
            Me.Columns.Add(_SENDER_VALUE1Column)
            _SENDER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENDER_VALUEDB", KOMUView_SENDERAlias.VALUEDBColumn)
            Me.Columns.Add(_SENDER_VALUEDBColumn)
            _SENDER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENDER_VALUEFIC", KOMUView_SENDERAlias.VALUEFICColumn)
            Me.Columns.Add(_SENDER_VALUEFICColumn)
            _SENDER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENDER_VALUEINFOCONDPARAM", KOMUView_SENDERAlias.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SENDER_VALUEINFOCONDPARAMColumn)
            _SENDER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENDER_VALUEQMODE", KOMUView_SENDERAlias.VALUEQMODEColumn)
            Me.Columns.Add(_SENDER_VALUEQMODEColumn)
            ' The STATUS group mirrors the KIND group column for column; only the table alias and
            ' the STATUS_ prefix differ.
            _STATUS_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE", KOMUView_STATUSAlias.VALUEColumn)
            Me.Columns.Add(_STATUS_VALUEColumn)
            _STATUS_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEDB", KOMUView_STATUSAlias.VALUEDBColumn)
            Me.Columns.Add(_STATUS_VALUEDBColumn)
            _STATUS_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEFIC", KOMUView_STATUSAlias.VALUEFICColumn)
            Me.Columns.Add(_STATUS_VALUEFICColumn)
            _STATUS_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", KOMUView_STATUSAlias.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)
            _STATUS_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEQMODE", KOMUView_STATUSAlias.VALUEQMODEColumn)
            Me.Columns.Add(_STATUS_VALUEQMODEColumn)
        End Sub

#Region "Properties for Columns in Table: KOMU"

        ''' <summary>
        ''' The read-only accessors hand out the view columns built by CreateColumns and return
        ''' Nothing if read before that method has run. KOMURowView reaches every value through
        ''' these accessors on its container view.
        ''' </summary>
        ReadOnly Property KOMU_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMU_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' The three DATUMÄN accessors and DATUMZU return Date-typed view columns; the KOMURowView
        ''' properties of the same names are typed Date to match.
        ''' </summary>
        ReadOnly Property KOMU_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_DATUMÄN1Column
            End Get
        End Property

        ReadOnly Property KOMU_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_DATUMÄN2Column
            End Get
        End Property

        ReadOnly Property KOMU_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_DATUMÄN3Column
            End Get
        End Property

        ReadOnly Property KOMU_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_DATUMZUColumn
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor. KOMURowView.KOMU_PKEY reads and writes through it.
        ''' </summary>
        ReadOnly Property KOMU_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMU_PKEYColumn
            End Get
        End Property

        ReadOnly Property KOMU_SENDDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_SENDDATEColumn
            End Get
        End Property

        ReadOnly Property KOMU_STATUSDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_STATUSDATColumn
            End Get
        End Property

        ReadOnly Property KOMU_TARGETDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _KOMU_TARGETDATEColumn
            End Get
        End Property

        ''' <summary>
        ''' The USERÄN1 to USERÄN3 and USERZU accessors are String columns, each paired in the table
        ''' with a DATUM column of the same suffix.
        ''' </summary>
        ReadOnly Property KOMU_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMU_USERÄN1Column
            End Get
        End Property

        ReadOnly Property KOMU_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMU_USERÄN2Column
            End Get
        End Property

        ReadOnly Property KOMU_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMU_USERÄN3Column
            End Get
        End Property

        ReadOnly Property KOMU_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMU_USERZUColumn
            End Get
        End Property

#End Region

#Region "Properties for Columns in Table: KIND"

        ''' <summary>
        ''' KIND accessors. KOMURowView labels the VALUEDB column KIND and the VALUE column
        ''' KIND_DESC.
        ''' </summary>
        ReadOnly Property KIND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KIND_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' VALUEDB of KIND is the column that KOMURow.KIND reads and writes.
        ''' </summary>
        ReadOnly Property KIND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KIND_VALUEDBColumn
            End Get
        End Property

        ReadOnly Property KIND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KIND_VALUEFICColumn
            End Get
        End Property

        ReadOnly Property KIND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KIND_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ReadOnly Property KIND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KIND_VALUEQMODEColumn
            End Get
        End Property

#End Region

#Region "Properties for Columns in Table: SENDER"

        ''' <summary>
        ''' SENDER accessors, including VALUE1Column, which exists only for SENDER.
        ''' </summary>
        ReadOnly Property SENDER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SENDER_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' VALUE1 is the SENDER column that KOMURow.SENDER resets to Nothing whenever the SENDER
        ''' value changes.
        ''' </summary>
        ReadOnly Property SENDER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SENDER_VALUE1Column
            End Get
        End Property

        ReadOnly Property SENDER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SENDER_VALUEDBColumn
            End Get
        End Property

        ReadOnly Property SENDER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SENDER_VALUEFICColumn
            End Get
        End Property

        ReadOnly Property SENDER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SENDER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ReadOnly Property SENDER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SENDER_VALUEQMODEColumn
            End Get
        End Property

#End Region

#Region "Properties for Columns in Table: STATUS"

        ''' <summary>
        ''' STATUS accessors, the same set as KIND.
        ''' </summary>
        ReadOnly Property STATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEColumn
            End Get
        End Property

        ReadOnly Property STATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEDBColumn
            End Get
        End Property

        ReadOnly Property STATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEFICColumn
            End Get
        End Property

        ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ReadOnly Property STATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Creates the view-row wrapper for an inner row that the base supplies. The inner row must
        ''' be a KOMUTable.KOMURow or DirectCast throws; KOMUTable.NewRow creates exactly that type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New KOMURowView(Me, DirectCast(innerRow, KOMUTable.KOMURow))
        End Function

        ''' <summary>
        ''' Must name the class that NewRow above creates, so that code reading the row type and
        ''' code receiving rows agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(KOMURowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table for KOMU records. The document constructor builds the thirteen columns,
        ''' creates the eleven child tables, and links each child to PKEY by a relation on the
        ''' child's REFPKEY. The protected parameterless constructor, which Clone uses, builds only
        ''' the columns. The nested KOMURow gives typed access to the fields and to child rows.
        ''' </summary>
        Public Class KOMUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column objects are ReadOnly fields, assigned once in a constructor. KOMURow
            ''' properties and the view's CreateColumns refer to these same instances.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly STATUSDATColumn As ModelColumn(Of Date)
            Public ReadOnly TARGETDATEColumn As ModelColumn(Of Date)
            Public ReadOnly SENDDATEColumn As ModelColumn(Of Date)

            ''' <summary>
            ''' The parameterless form is called only by Clone in this file. It builds and adds the
            ''' columns and calls InitClass, but passes no document to the base and creates neither
            ''' child tables nor relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KOMU")
                ' PKEY is the only column marked IsPKey. It is also the parent side of every
                ' relation created by the document constructor.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                Me.STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT")
                Me.TARGETDATEColumn = New ModelColumn(Of Date)("TARGETDATE")
                Me.SENDDATEColumn = New ModelColumn(Of Date)("SENDDATE")
                ' AddColumns reads the column fields, which are Nothing until the lines above
                ' assign them, so it must follow them.
                AddColumns()
                ' InitClass is called only after the columns have been added, here and in the
                ' document constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' The main constructor binds the table to the document, then builds the columns, the
            ''' child tables and the relations, in that order, before calling InitClass.
            ''' </summary>
            Public Sub New(ByVal document As KOMUDocument)
                MyBase.New("KOMU", document)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                Me.STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT")
                Me.TARGETDATEColumn = New ModelColumn(Of Date)("TARGETDATE")
                Me.SENDDATEColumn = New ModelColumn(Of Date)("SENDDATE")
                AddColumns()
                ' The child tables must exist before the relations, because each CreateRelation
                ' call looks up the child's REFPKEY column by table name through Me.Column.
                CreateChildTables()
                ' Each relation links KOMU.PKEY to the REFPKEY of the named child table, one
                ' relation for each of the eleven child tables created above. The relation name is
                ' KOMU_ followed by the child table name. The KOMURow accessors make the same
                ' PKEY-to-REFPKEY match through the child table's index rather than through these
                ' relations.
                CreateRelation("KOMU_BV_ADRSSEEBER", Me.Columns.Column("PKEY"), Me.Column("BV_ADRSSEEBER", "REFPKEY"), True)
                CreateRelation("KOMU_BV_BDMERKIDBER", Me.Columns.Column("PKEY"), Me.Column("BV_BDMERKIDBER", "REFPKEY"), True)
                CreateRelation("KOMU_BESCHRIDBER", Me.Columns.Column("PKEY"), Me.Column("BESCHRIDBER", "REFPKEY"), True)
                CreateRelation("KOMU_FEGRU", Me.Columns.Column("PKEY"), Me.Column("FEGRU", "REFPKEY"), True)
                CreateRelation("KOMU_VIELZWIDBER", Me.Columns.Column("PKEY"), Me.Column("VIELZWIDBER", "REFPKEY"), True)
                CreateRelation("KOMU_ZUORDIDBER", Me.Columns.Column("PKEY"), Me.Column("ZUORDIDBER", "REFPKEY"), True)
                ' KIND, SENDER and STATUS are the child tables whose columns KOMUView also lists;
                ' their relations are made the same way as the others.
                CreateRelation("KOMU_KIND", Me.Columns.Column("PKEY"), Me.Column("KIND", "REFPKEY"), True)
                CreateRelation("KOMU_SENDER", Me.Columns.Column("PKEY"), Me.Column("SENDER", "REFPKEY"), True)
                CreateRelation("KOMU_STATUS", Me.Columns.Column("PKEY"), Me.Column("STATUS", "REFPKEY"), True)
                ' The two USERDAT relations back the LastModifiedBy and Author properties of
                ' KOMURow.
                CreateRelation("KOMU_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("KOMU_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass comes after the relations in this constructor. The parameterless
                ' constructor has no relations to come before it.
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a copy that starts from the parameterless constructor. That instance has
            ''' columns but no child tables or relations of its own, so anything beyond the columns
            ''' comes from what the base InitClone transfers.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New KOMUTable())
            End Function

            ''' <summary>
            ''' Adds the column fields to Columns in declaration order, starting with PKEY. Both
            ''' constructors call it, so both produce the same column layout.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.DATUMÄN1Column)
                Me.Columns.Add(Me.USERÄN1Column)
                Me.Columns.Add(Me.DATUMÄN2Column)
                Me.Columns.Add(Me.USERÄN2Column)
                Me.Columns.Add(Me.DATUMÄN3Column)
                Me.Columns.Add(Me.USERÄN3Column)
                Me.Columns.Add(Me.DATUMZUColumn)
                Me.Columns.Add(Me.USERZUColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.STATUSDATColumn)
                Me.Columns.Add(Me.TARGETDATEColumn)
                Me.Columns.Add(Me.SENDDATEColumn)
            End Sub

            ''' <summary>
            ''' Instantiates each child table with this table as its parent. The instances are held
            ''' only in locals, so later code reaches them by name, as CreateRelation and
            ''' GetSafeChildTableProperties do. The method is Overridable, and because the
            ''' constructor calls it, an override runs before the subclass's own constructor body.
            ''' Whatever an override builds, the relations in the constructor still look up these
            ''' eleven names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The first six child tables are classes nested in other view types:
                ' BV_ADRSSEEBER, BV_BDMERKIDBER, BESCHRIDBER, FEGRU, VIELZWIDBER and ZUORDIDBER.
                Dim BV_ADRSSEEBER As New BV_ADRSSEEBERView.BV_ADRSSEEBERTable(Me)
                Dim BV_BDMERKIDBER As New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                Dim BESCHRIDBER As New BESCHRIDBERView.BESCHRIDBERTable(Me)
                Dim FEGRU As New FEGRUView.FEGRUTable(Me)
                Dim VIELZWIDBER As New VIELZWIDBERView.VIELZWIDBERTable(Me)
                Dim ZUORDIDBER As New ZUORDIDBERView.ZUORDIDBERTable(Me)
                ' KIND, SENDER, STATUS and the two USERDAT tables are declared later in this file
                ' as nested classes of KOMUView.
                Dim KIND As New KINDTable(Me)
                Dim SENDER As New SENDERTable(Me)
                Dim STATUS As New STATUSTable(Me)
                Dim USERDATAENIDBER As New USERDATAENIDBERTable(Me)
                Dim USERDATZUIDBER As New USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and returns a new KOMUView over this table, so the relation
            ''' and parent row that are passed in never reach the view.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New KOMUView(Me)
            End Function

            ''' <summary>
            ''' Sets the new row's primary key to initialPrimaryKeyValue, a member of the base
            ''' class. The child tables in this file seed theirs with the row's own RowIdentifier
            ''' instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a KOMURow owned by this table and initialises its key; no AddRow happens
            ''' here. The child-row helpers in KOMURow show the pattern used with such tables:
            ''' NewRow, set the fields, then AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(KOMURow)
                End Get
            End Property

            ''' <summary>
            ''' KOMU reports werk_ergebnis_Dat, while each lookup table declared in this file
            ''' reports KENN_Dat.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.werk_ergebnis_Dat
                End Get
            End Property

            ''' <summary>
            ''' Typed row of KOMUTable. The field properties read and write through the owning
            ''' table's column objects. The child properties find rows by matching the child's
            ''' REFPKEY against this row's PKEY through the child table's index, so PKEY must be set
            ''' before child rows are looked up or created. A child row created under one PKEY keeps
            ''' that value in REFPKEY, even if this row's PKEY is changed later.
            ''' </summary>
            Public Class KOMURow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's _container, which every property below
                ''' casts back to KOMUTable.
                ''' </summary>
                Sub New(ByVal table As KOMUTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property casts _container to KOMUTable, so a KOMURow works only while a
                ''' KOMUTable owns it. PKEY is also the key that every child lookup in this class
                ''' passes to the index.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing PKEY does not touch existing child rows; those still carry the
                        ' old value in REFPKEY and drop out of the lookups below.
                        [Set](DirectCast(_container, KOMUTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMÄN1 to DATUMÄN3 and DATUMZU are the Date fields. Each is declared next to
                ''' the USER field with the same suffix, in the same order as the table's columns.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).DATUMÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' The USERÄN fields and USERZU are plain String columns of KOMU. They are separate
                ''' from the LastModifiedBy and Author properties, which are stored in child tables.
                ''' </summary>
                Public Property USERÄN1 As String
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KOMUTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KOMUTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KOMUTable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMZU is written only through this property or the view; no other member in
                ''' this file derives it.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).DATUMZUColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KOMUTable).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' BEZEICHNUNG is a column of KOMU itself; none of the child-table accessors read
                ''' or write it.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KOMUTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' STATUSDAT is a Date column of KOMU; the STATUS property stores its value in the
                ''' STATUS child table, not in this column.
                ''' </summary>
                Public Property STATUSDAT As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).STATUSDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).STATUSDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TARGETDATE and SENDDATE are further Date columns with no logic attached in this
                ''' class.
                ''' </summary>
                Public Property TARGETDATE As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).TARGETDATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).TARGETDATEColumn, value)
                    End Set
                End Property

                Public Property SENDDATE As Date
                    Get
                        Return [Get](DirectCast(_container, KOMUTable).SENDDATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, KOMUTable).SENDDATEColumn, value)
                    End Set
                End Property

#Region "Child Table: BV_ADRSSEEBER"

                ''' <summary>
                ''' Returns the child at position rowIndex among the BV_ADRSSEEBER rows whose
                ''' REFPKEY equals this row's PKEY, in the order the REFPKEY index yields them. As
                ''' the Default property, row(i) in VB means row.BV_ADRSSEEBER_Row(i). When that
                ''' position is missing, it returns Nothing if ensureRow is False, and appends rows
                ''' until the position exists if ensureRow is True. For example, with 1 existing
                ''' child and rowIndex 3, rows with IDX 1, 2 and 3 are added and the last one is
                ''' returned.
                ''' </summary>
                Default Public ReadOnly Property BV_ADRSSEEBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow
                    Get
                        ' GetSafeChildTableProperties finds the child table by name. The cast to
                        ' the concrete class gives access to REFPKEYColumn, NewRow and AddRow.
                        Dim childTable As BV_ADRSSEEBERView.BV_ADRSSEEBERTable = DirectCast(GetSafeChildTableProperties("BV_ADRSSEEBER"), BV_ADRSSEEBERView.BV_ADRSSEEBERTable)
                        ' The index on REFPKEY yields the children of this parent. The rows
                        ' collection is fetched once, and its Count is checked again after each
                        ' AddRow below.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' rowIndex is 0-based, so Count > rowIndex means the position exists. A
                        ' negative rowIndex also passes this test and goes straight to rows.Item.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows.Item(rowIndex), BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow)
                        Else
                            ' ensureRow is False by default, so a plain read never adds rows; only
                            ' callers that pass True, such as the setters below, grow the child
                            ' table.
                            If ensureRow Then

                                Dim newRow As BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow = Nothing
                                ' Do...Loop Until runs the body at least once, which this branch
                                ' needs because it is reached only when the position is missing.
                                Do
                                    newRow = DirectCast(childTable.NewRow(), BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow)
                                    ' Child keys are new GUIDs in "N" format (32 hex digits, no
                                    ' hyphens). This overwrites the key that InitRow assigned.
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    ' REFPKEY ties the new row to this parent, which is what lets
                                    ' the index lookup count it.
                                    newRow.REFPKEY = Me.PKEY
                                    ' IDX records the row's position: it is rows.Count before the
                                    ' add, so new rows are numbered on from the existing ones as
                                    ' 0, 1, 2 and so on.
                                    newRow.IDX = rows.Count
                                    ' The exit test reads the same rows collection after this
                                    ' AddRow, so the loop advances only as the added row is
                                    ' counted there.
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > rowIndex

                                ' Each pass raises rows.Count by one from a value no larger than
                                ' rowIndex, so the loop ends with Count equal to rowIndex + 1. The
                                ' row returned is the last one added.
                                Return newRow
                            Else
                                ' Returns Nothing when the position is missing and creation was
                                ' not requested. The El getters below pass this on as a Nothing
                                ' value.
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the BV_ADRSSEEBER children of this row in index order, typed as their
                ''' row class. It never creates rows.
                ''' </summary>
                Public ReadOnly Property BV_ADRSSEEBER_Rows As System.Collections.Generic.IEnumerable(Of BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow)
                    Get
                        Dim childTable As BV_ADRSSEEBERView.BV_ADRSSEEBERTable = DirectCast(GetSafeChildTableProperties("BV_ADRSSEEBER"), BV_ADRSSEEBERView.BV_ADRSSEEBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Shortcut for the ADRSSEE field of the child at position index. The getter
                ''' returns Nothing when that child does not exist. The setter first creates any
                ''' missing children (ensureRow True) and then writes the value, so setting
                ''' ADRSSEEEl(2) on a row without children adds three child rows, and only the last
                ''' one gets the value.
                ''' </summary>
                Public Property ADRSSEEEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow = Me.BV_ADRSSEEBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.ADRSSEE
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' The setter always goes through the create path, so assigning even
                        ' Nothing to a missing position still adds child rows.
                        Me.BV_ADRSSEEBER_Row(index, True).ADRSSEE = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern for ADRSDAT. The three El properties share the positional lookup,
                ''' so index 0 in ADRSSEEEl, ADRSDATEl and ADRSUEl refers to one child row.
                ''' </summary>
                Public Property ADRSDATEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow = Me.BV_ADRSSEEBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.ADRSDAT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSSEEBER_Row(index, True).ADRSDAT = value
                    End Set
                End Property

                ''' <summary>
                ''' The ADRSU field of the same positional child row; reading it for a missing
                ''' position returns Nothing rather than creating the row.
                ''' </summary>
                Public Property ADRSUEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow = Me.BV_ADRSSEEBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.ADRSU
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSSEEBER_Row(index, True).ADRSU = value
                    End Set
                End Property


#End Region



                ''' <summary>
                ''' Positional access to the BV_BDMERKIDBER children, following the same rules as
                ''' BV_ADRSSEEBER_Row but without being the Default property. The next overload
                ''' selects rows by IDDB instead of by position.
                ''' </summary>
                Public ReadOnly Property BV_BDMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    Get
                        Dim childTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = DirectCast(GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows.Item(rowIndex), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    ' Positionally created rows get IDX but no IDDB, so they do
                                    ' not match the id-based lookup of any non-empty id until IDDB
                                    ' is set, for example through BDMERKId.
                                    newRow.IDX = rows.Count
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > rowIndex

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Looks up children by REFPKEY and IDDB together through a two-column index, then
                ''' skips skipRows matches. For example, if two children carry IDDB "A", skipRows 1
                ''' returns the second. With ensureRow True and no match, rows with IDDB "A" are
                ''' added until position skipRows exists. ensureRow defaults to False here too.
                ''' </summary>
                Public ReadOnly Property BV_BDMERKIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    Get
                        Dim childTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = DirectCast(GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                        ' The index keyed on REFPKEY and IDDB returns only the rows of this parent
                        ' that carry the given id, so skipRows counts within that group.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
                        If rows.Count > skipRows Then
                            Return DirectCast(rows.Item(skipRows), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    ' IDX counts only the rows that match both this parent and id,
                                    ' so numbering restarts for each id. The first row added for a
                                    ' new id gets IDX 0, even if the parent already has children
                                    ' with other ids.
                                    newRow.IDX = rows.Count
                                    ' IDDB is set before AddRow so that the new row falls under
                                    ' the (REFPKEY, IDDB) key the loop is counting; without it the
                                    ' count would not grow.
                                    newRow.IDDB = id
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > skipRows

                                ' As in the positional form, the last row added sits at position
                                ' skipRows within the id group.
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All BV_BDMERKIDBER children of this row, whatever their IDDB.
                ''' </summary>
                Public ReadOnly Property BV_BDMERKIDBER_Rows As System.Collections.Generic.IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    Get
                        Dim childTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = DirectCast(GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Only the children whose IDDB equals id, found through the same two-column index
                ''' that the id overload of BV_BDMERKIDBER_Row uses.
                ''' </summary>
                Public ReadOnly Property BV_BDMERKIDBER_Rows(ByVal id As String) As System.Collections.Generic.IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    Get
                        Dim childTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = DirectCast(GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' The IDDB of the child at a position. The setter goes through the positional
                ''' lookup, so it can create children. Changing IDDB also moves that row to another
                ''' (REFPKEY, IDDB) group for the id-based accessors.
                ''' </summary>
                Public Property BDMERKId(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' BDMERK looked up by id. The getter never creates rows; the setter creates a row
                ''' carrying that id when there is none at position skipRows.
                ''' </summary>
                Public Property BDMERKEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.BDMERK
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(id, True, skipRows).BDMERK = value
                    End Set
                End Property

                ''' <summary>
                ''' BDMERK by position. VB chooses between this overload and the id one by argument
                ''' type, so BDMERKEl(0) uses position 0 while BDMERKEl("0") looks for IDDB "0".
                ''' </summary>
                Public Property BDMERKEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.BDMERK
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(index, True).BDMERK = value
                    End Set
                End Property

                ''' <summary>
                ''' The BDMERKDT field looked up by id, with the same skipRows meaning as BDMERKEl.
                ''' </summary>
                Public Property BDMERKDTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.BDMERKDT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(id, True, skipRows).BDMERKDT = value
                    End Set
                End Property

                ''' <summary>
                ''' BDMERKDT by position. The positional and id forms can reach the same row, since
                ''' the id form only filters the same children further.
                ''' </summary>
                Public Property BDMERKDTEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.BDMERKDT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(index, True).BDMERKDT = value
                    End Set
                End Property

                ''' <summary>
                ''' The BDMERKPERS field looked up by id; it shares the row that BDMERKEl and
                ''' BDMERKDTEl use for the same id and skipRows.
                ''' </summary>
                Public Property BDMERKPERSEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.BDMERKPERS
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(id, True, skipRows).BDMERKPERS = value
                    End Set
                End Property

                ''' <summary>
                ''' BDMERKPERS by position, the last field shortcut for this child table.
                ''' </summary>
                Public Property BDMERKPERSEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.BDMERKPERS
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BV_BDMERKIDBER_Row(index, True).BDMERKPERS = value
                    End Set
                End Property


#Region "Child Table: BESCHRIDBER"


                ''' <summary>
                ''' Positional access to the BESCHRIDBER children, with the same create-on-demand
                ''' loop and IDX numbering as the other child tables.
                ''' </summary>
                Public ReadOnly Property BESCHRIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                    Get
                        Dim childTable As BESCHRIDBERView.BESCHRIDBERTable = DirectCast(GetSafeChildTableProperties("BESCHRIDBER"), BESCHRIDBERView.BESCHRIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows.Item(rowIndex), BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    newRow.IDX = rows.Count
                                    ' The new child is counted in rows only after AddRow, which is
                                    ' what lets the Loop Until test end.
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > rowIndex

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Selects BESCHRIDBER children by IDDB. New rows receive that id before they are
                ''' added, so a following call with the same id and skipRows finds them.
                ''' </summary>
                Public ReadOnly Property BESCHRIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                    Get
                        Dim childTable As BESCHRIDBERView.BESCHRIDBERTable = DirectCast(GetSafeChildTableProperties("BESCHRIDBER"), BESCHRIDBERView.BESCHRIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
                        If rows.Count > skipRows Then
                            Return DirectCast(rows.Item(skipRows), BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    newRow.IDX = rows.Count
                                    ' Without this assignment the new row would not match the id,
                                    ' the count would stay the same, and the loop exit would
                                    ' depend on that count.
                                    newRow.IDDB = id
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > skipRows

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Every BESCHRIDBER child of this row, in index order; it creates nothing.
                ''' </summary>
                Public ReadOnly Property BESCHRIDBER_Rows As System.Collections.Generic.IEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                    Get
                        Dim childTable As BESCHRIDBERView.BESCHRIDBERTable = DirectCast(GetSafeChildTableProperties("BESCHRIDBER"), BESCHRIDBERView.BESCHRIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                    End Get
                End Property


                ''' <summary>
                ''' The BESCHRIDBER children with the given IDDB only.
                ''' </summary>
                Public ReadOnly Property BESCHRIDBER_Rows(ByVal id As String) As System.Collections.Generic.IEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                    Get
                        Dim childTable As BESCHRIDBERView.BESCHRIDBERTable = DirectCast(GetSafeChildTableProperties("BESCHRIDBER"), BESCHRIDBERView.BESCHRIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                    End Get
                End Property


                ''' <summary>
                ''' The IDDB of the BESCHRIDBER child at a position; setting it can create children
                ''' up to that position.
                ''' </summary>
                Public Property BESCHRId(ByVal index As Integer) As String
                    Get
                        Dim row As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow = Me.BESCHRIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BESCHRIDBER_Row(index, True).IDDB = value
                    End Set
                End Property


                ''' <summary>
                ''' The VALUEDB field of the BESCHRIDBER child chosen by id and skipRows. Reading
                ''' returns Nothing when no such row exists.
                ''' </summary>
                Public Property BESCHREl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow = Me.BESCHRIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BESCHRIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB by position. The overload is chosen by the argument type, Integer here
                ''' and String above.
                ''' </summary>
                Public Property BESCHREl(ByVal index As Integer) As String
                    Get
                        Dim row As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow = Me.BESCHRIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.BESCHRIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


#End Region

#Region "Child Table: FEGRU"


                ''' <summary>
                ''' FEGRU children have only this positional accessor and the enumeration below; the
                ''' row class offers no id-based overload and no field shortcut for them.
                ''' </summary>
                Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        Dim childTable As FEGRUView.FEGRUTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows.Item(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                        Else
                            If ensureRow Then

                                Dim newRow As FEGRUView.FEGRUTable.FEGRURow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    ' FEGRU rows are numbered through IDX in the same way as the
                                    ' other positional helpers.
                                    newRow.IDX = rows.Count
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > rowIndex

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Every FEGRU child of this row. Adding FEGRU rows elsewhere requires setting
                ''' REFPKEY to this row's PKEY so they show up here.
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows As System.Collections.Generic.IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim childTable As FEGRUView.FEGRUTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    End Get
                End Property


#End Region

#Region "Child Table: VIELZWIDBER"


                ''' <summary>
                ''' Positional access to the VIELZWIDBER children, built like the BESCHRIDBER
                ''' accessors.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows.Item(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    newRow.IDX = rows.Count
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > rowIndex

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Selects VIELZWIDBER children by IDDB, skipping skipRows matches. New rows get
                ''' the id, the parent key and an IDX counted within that id.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
                        If rows.Count > skipRows Then
                            Return DirectCast(rows.Item(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    newRow.IDX = rows.Count
                                    newRow.IDDB = id
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > skipRows

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Every VIELZWIDBER child of this row, whatever the id.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Rows As System.Collections.Generic.IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    End Get
                End Property


                ''' <summary>
                ''' The VIELZWIDBER children whose IDDB equals id.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Rows(ByVal id As String) As System.Collections.Generic.IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    End Get
                End Property


                ''' <summary>
                ''' The IDDB of the VIELZWIDBER child at a position; the setter may create children
                ''' first.
                ''' </summary>
                Public Property VIELZWId(ByVal index As Integer) As String
                    Get
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Me.VIELZWIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.VIELZWIDBER_Row(index, True).IDDB = value
                    End Set
                End Property


                ''' <summary>
                ''' VALUEDB of the VIELZWIDBER child chosen by id. The setter creates the row with
                ''' that id if it is missing.
                ''' </summary>
                Public Property VIELZWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Me.VIELZWIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB of the VIELZWIDBER child at a position; reading a missing position
                ''' returns Nothing.
                ''' </summary>
                Public Property VIELZWEl(ByVal index As Integer) As String
                    Get
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Me.VIELZWIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.VIELZWIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


#End Region

#Region "Child Table: ZUORDIDBER"


                ''' <summary>
                ''' Positional access to the ZUORDIDBER children, following the same rules.
                ''' </summary>
                Public ReadOnly Property ZUORDIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow
                    Get
                        Dim childTable As ZUORDIDBERView.ZUORDIDBERTable = DirectCast(GetSafeChildTableProperties("ZUORDIDBER"), ZUORDIDBERView.ZUORDIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows.Item(rowIndex), ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    newRow.IDX = rows.Count
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > rowIndex

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Selects ZUORDIDBER children by IDDB. With ensureRow, rows for that id are added
                ''' until position skipRows exists.
                ''' </summary>
                Public ReadOnly Property ZUORDIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow
                    Get
                        Dim childTable As ZUORDIDBERView.ZUORDIDBERTable = DirectCast(GetSafeChildTableProperties("ZUORDIDBER"), ZUORDIDBERView.ZUORDIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
                        If rows.Count > skipRows Then
                            Return DirectCast(rows.Item(skipRows), ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                        Else
                            If ensureRow Then

                                Dim newRow As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow = Nothing
                                Do
                                    newRow = DirectCast(childTable.NewRow(), ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                                    newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                    newRow.REFPKEY = Me.PKEY
                                    newRow.IDX = rows.Count
                                    newRow.IDDB = id
                                    childTable.AddRow(newRow)
                                Loop Until rows.Count > skipRows

                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Every ZUORDIDBER child of this row.
                ''' </summary>
                Public ReadOnly Property ZUORDIDBER_Rows As System.Collections.Generic.IEnumerable(Of ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                    Get
                        Dim childTable As ZUORDIDBERView.ZUORDIDBERTable = DirectCast(GetSafeChildTableProperties("ZUORDIDBER"), ZUORDIDBERView.ZUORDIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                    End Get
                End Property


                ''' <summary>
                ''' The ZUORDIDBER children with the given IDDB.
                ''' </summary>
                Public ReadOnly Property ZUORDIDBER_Rows(ByVal id As String) As System.Collections.Generic.IEnumerable(Of ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                    Get
                        Dim childTable As ZUORDIDBERView.ZUORDIDBERTable = DirectCast(GetSafeChildTableProperties("ZUORDIDBER"), ZUORDIDBERView.ZUORDIDBERTable)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow)
                    End Get
                End Property


                ''' <summary>
                ''' The IDDB of the ZUORDIDBER child at a position; setting it regroups that row for
                ''' the id-based lookups.
                ''' </summary>
                Public Property ZUORDId(ByVal index As Integer) As String
                    Get
                        Dim row As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow = Me.ZUORDIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.ZUORDIDBER_Row(index, True).IDDB = value
                    End Set
                End Property


                ''' <summary>
                ''' VALUEDB of the ZUORDIDBER child chosen by id and skipRows.
                ''' </summary>
                Public Property ZUORDEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow = Me.ZUORDIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.ZUORDIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB of the ZUORDIDBER child at a position, the last of the list-style
                ''' accessors.
                ''' </summary>
                Public Property ZUORDEl(ByVal index As Integer) As String
                    Get
                        Dim row As ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow = Me.ZUORDIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        Me.ZUORDIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


#End Region


#Region "Quick Access: KIND"

                ''' <summary>
                ''' Returns the first KIND child of this row, creating one when none exists. Unlike
                ''' the list accessors, there is no ensureRow switch here, so reading KIND,
                ''' KIND_DESC or this property adds a KIND row to a parent that had none.
                ''' </summary>
                Public ReadOnly Property KIND_Row As KINDTable.KINDRow
                    Get
                        Dim childTable As KINDTable = DirectCast(GetSafeChildTableProperties("KIND"), KINDTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            ' Only the first match is used. Any further KIND children under the
                            ' same parent are ignored by the quick-access members.
                            Return DirectCast(rows.Item(0), KINDTable.KINDRow)
                        Else
                            ' The new row gets a GUID key and the parent link but no IDX, so IDX
                            ' keeps whatever value a new KINDRow starts with.
                            Dim newRow As KINDTable.KINDRow = DirectCast(childTable.NewRow(), KINDTable.KINDRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY

                            ' Adding the row right away means the next call finds it through the
                            ' index instead of creating a second one.
                            childTable.AddRow(newRow)

                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' KIND reads and writes VALUEDB of the single KIND child. The setter also copies
                ''' the value into VALUE, which KIND_DESC returns, so right after a change both
                ''' report the same string.
                ''' </summary>
                Public Property KIND As String
                    Get
                        Return KIND_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As KINDTable.KINDRow = KIND_Row
                        ' Writes happen only when Compare.String reports the stored value and the
                        ' new value as different, so setting the current value again leaves the
                        ' row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' KIND_DESC returns VALUE. It can differ from KIND when VALUE was written by
                ''' something other than the KIND setter, which sets both.
                ''' </summary>
                Public ReadOnly Property KIND_DESC As String
                    Get
                        Return KIND_Row.VALUE
                    End Get
                End Property

#End Region


#Region "Quick Access: SENDER"

                ''' <summary>
                ''' The same first-or-create lookup for the SENDER child. A plain read adds a SENDER
                ''' row when none exists.
                ''' </summary>
                Public ReadOnly Property SENDER_Row As SENDERTable.SENDERRow
                    Get
                        Dim childTable As SENDERTable = DirectCast(GetSafeChildTableProperties("SENDER"), SENDERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows.Item(0), SENDERTable.SENDERRow)
                        Else
                            ' The new SENDER row gets a GUID key and the parent key; VALUE1 and
                            ' the other value columns stay as NewRow left them.
                            Dim newRow As SENDERTable.SENDERRow = DirectCast(childTable.NewRow(), SENDERTable.SENDERRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY

                            childTable.AddRow(newRow)

                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' SENDER works like KIND, with one extra step: a real change also clears VALUE1.
                ''' </summary>
                Public Property SENDER As String
                    Get
                        Return SENDER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As SENDERTable.SENDERRow = SENDER_Row
                        ' The same Compare.String guard as KIND, so VALUE1 is cleared only when
                        ' VALUEDB actually changes.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' VALUE1 is reset to Nothing on every real change, so a value stored
                            ' there does not carry over to a new SENDER.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' SENDER_DESC returns VALUE of the first SENDER child, creating that child if
                ''' necessary.
                ''' </summary>
                Public ReadOnly Property SENDER_DESC As String
                    Get
                        Return SENDER_Row.VALUE
                    End Get
                End Property

#End Region


#Region "Quick Access: STATUS"

                ''' <summary>
                ''' The first-or-create lookup for the STATUS child, in the same form as KIND_Row.
                ''' </summary>
                Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
                    Get
                        Dim childTable As STATUSTable = DirectCast(GetSafeChildTableProperties("STATUS"), STATUSTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows.Item(0), STATUSTable.STATUSRow)
                        Else
                            Dim newRow As STATUSTable.STATUSRow = DirectCast(childTable.NewRow(), STATUSTable.STATUSRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY

                            childTable.AddRow(newRow)

                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' STATUS stores its value in VALUEDB and VALUE of the STATUS child. KOMU's
                ''' STATUSDAT column is not touched by this setter.
                ''' </summary>
                Public Property STATUS As String
                    Get
                        Return STATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As STATUSTable.STATUSRow = STATUS_Row
                        ' The row is changed only when the new value differs from the stored
                        ' VALUEDB by Compare.String.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' STATUS_DESC returns VALUE, creating the STATUS child when it is missing.
                ''' </summary>
                Public ReadOnly Property STATUS_DESC As String
                    Get
                        Return STATUS_Row.VALUE
                    End Get
                End Property

#End Region


#Region "Quick Access: USERDATAENIDBER"

                ''' <summary>
                ''' The first-or-create lookup for the USERDATAENIDBER child. Its row class also has
                ''' ID and IDDB columns, but only VALUEDB and VALUE are used here.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim childTable As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY

                            childTable.AddRow(newRow)

                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy is stored in VALUEDB of the USERDATAENIDBER child, not in a KOMU
                ''' column. KOMU's own USERÄN and USERZU columns are separate and are not updated by
                ''' this setter.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' The same change guard as the other quick-access setters: an equal value
                        ' writes nothing.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child, which the setter above keeps equal
                ''' to VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region


#Region "Quick Access: USERDATZUIDBER"

                ''' <summary>
                ''' The first-or-create lookup for the USERDATZUIDBER child, built like
                ''' USERDATAENIDBER_Row.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim childTable As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY

                            childTable.AddRow(newRow)

                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in the USERDATZUIDBER child. KOMU's USERZU column is a separate
                ''' field that this setter leaves alone.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' VALUEDB and VALUE are written together, and only when the value changes.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, creating that child when it does not
                ''' yet exist.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region


            End Class

        End Class
#Region "Table: KIND"

        ''' <summary>
        ''' Lookup table holding the KIND value of KOMU rows, linked to KOMU.PKEY through REFPKEY.
        ''' CreateChildTables uses the constructor that takes the parent table; the parameterless
        ''' one serves Clone and builds the same columns without a parent.
        ''' </summary>
        Public Class KINDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the parent KOMU row. KOMURow finds KIND rows through an
            ''' index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is an Integer column. KIND_Row does not set it when it creates a row.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE is what KOMURow.KIND_DESC returns. VALUEDB, declared below, is what
            ''' KOMURow.KIND reads and writes.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It adds the same columns as the parent constructor but does not pass
            ''' a parent to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KIND")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "KIND" given to the base is the name under which CreateRelation,
            ''' GetSafeChildTableProperties and KOMUView.CreateColumns find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUTable)
                MyBase.New("KIND", parentTable)
                ' PKEY is marked IsPKey, so it is the column InitRow fills through
                ' PrimaryKeyColumn.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor; the base InitClone does the
            ''' rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New KINDTable())
            End Function

            ''' <summary>
            ''' Column order: key, parent key, IDX, then the VALUE columns with VALUEDB last.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the key with the row's RowIdentifier. KOMURow.KIND_Row replaces it with a GUID
            ''' right after NewRow, so the RowIdentifier key remains only on rows created elsewhere.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a KINDRow owned by this table with its key initialised, but does not add it;
            ''' KIND_Row calls AddRow itself.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KINDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(KINDRow)
                End Get
            End Property

            ''' <summary>
            ''' All the lookup tables in this file report KENN_Dat, which sets them apart from
            ''' KOMUTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.KENN_Dat
                End Get
            End Property

            ''' <summary>
            ''' Typed row of KINDTable. Each property casts _container to KINDTable, so the row
            ''' works only while a KINDTable owns it.
            ''' </summary>
            Public Class KINDRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As KINDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY must equal the parent's PKEY for KOMURow's lookups to find this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, KINDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, KINDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and VALUEDB are both set by the KOMURow.KIND setter; the other VALUE
                ''' columns are left for other code.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value the KOMURow.KIND setter compares before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, KINDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, KINDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Table: SENDER"

        ''' <summary>
        ''' Lookup table for the SENDER value of KOMU rows. It is laid out like KINDTable plus a
        ''' VALUE1 column.
        ''' </summary>
        Public Class SENDERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUE1 exists only in SENDER. KOMURow.SENDER sets it to Nothing whenever VALUEDB
            ''' changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; it builds all nine columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SENDER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor called from CreateChildTables; "SENDER" is the name used for
            ''' lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUTable)
                MyBase.New("SENDER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' A clone starts from the parameterless constructor, so it has no parent table of its
            ''' own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SENDERTable())
            End Function

            ''' <summary>
            ''' VALUE1 is added last, after VALUEDB.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
            End Sub

            ''' <summary>
            ''' Seeds the key with RowIdentifier; SENDER_Row overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates the row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SENDERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(SENDERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.KENN_Dat
                End Get
            End Property

            ''' <summary>
            ''' Typed row of SENDERTable. The properties cast _container to SENDERTable.
            ''' </summary>
            Public Class SENDERRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As SENDERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, SENDERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what SENDER_DESC returns, and the KOMURow.SENDER setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 has no setter logic of its own; only KOMURow.SENDER clears it.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, SENDERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SENDERTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Table: STATUS"

        ''' <summary>
        ''' Lookup table for the STATUS value of KOMU rows, with the same columns as KINDTable.
        ''' </summary>
        Public Class STATUSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; it builds the same eight columns without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STATUS")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor called from CreateChildTables under the name "STATUS".
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUTable)
                MyBase.New("STATUS", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New STATUSTable())
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the key with RowIdentifier; STATUS_Row replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a STATUSRow with its key set; the caller adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STATUSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(STATUSRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.KENN_Dat
                End Get
            End Property

            ''' <summary>
            ''' Typed row of STATUSTable. The properties cast _container to STATUSTable.
            ''' </summary>
            Public Class STATUSRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As STATUSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, STATUSTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is returned by STATUS_DESC; the KOMURow.STATUS setter keeps it equal to
                ''' VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is read by KOMURow.STATUS and compared before each write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, STATUSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STATUSTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Table: USERDATAENIDBER"

        ''' <summary>
        ''' Lookup table behind KOMURow.LastModifiedBy. Besides the VALUE group it has an ID column
        ''' group, which the quick-access members here do not use.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) parallels the VALUE group
            ''' column for column.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; it builds all thirteen columns without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor called from CreateChildTables under the name "USERDATAENIDBER".
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the ID group before the VALUE group, each ending with its DB column.
            ''' </summary>
            Protected Sub AddColumns()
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
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the key with RowIdentifier; USERDATAENIDBER_Row overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates the row with its key set; USERDATAENIDBER_Row adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.KENN_Dat
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that table
            ''' type.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDDB is a column here, but KOMURow does not look up this table by it; only
                ''' REFPKEY is used.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the LastModifiedBy value that KOMURow reads and writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Table: USERDATZUIDBER"

        ''' <summary>
        ''' Lookup table behind KOMURow.Author, with the same columns as USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; it builds the columns without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor called from CreateChildTables under the name "USERDATZUIDBER".
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Column order: key columns, the ID group, then the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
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
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the key with RowIdentifier; USERDATZUIDBER_Row replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates the row without adding it; the quick-access property adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.KENN_Dat
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. The properties cast _container to that table type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDDB is not used by the Author lookup, which matches only REFPKEY.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the Author value; the setter in KOMURow writes VALUE with it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

        Partial Public Class KOMURowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each KOMURowView property reads and writes through the view column of the same name
            ''' on the containing KOMUView, so _container must be a KOMUView. DisplayName supplies
            ''' the label that System.ComponentModel consumers show; for the KOMU fields this is the
            ''' field name without the KOMU_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property KOMU_BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KOMU_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Date properties cast through the Date-typed view columns, matching the Date
            ''' columns of KOMUTable.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property KOMU_DATUMÄN1 As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_DATUMÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property KOMU_DATUMÄN2 As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_DATUMÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property KOMU_DATUMÄN3 As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_DATUMÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property KOMU_DATUMZU As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' KOMU_PKEY can be written here, but child rows keep matching the PKEY value they were
            ''' created under.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property KOMU_PKEY As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KOMU_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENDDATE")>
            Public Property KOMU_SENDDATE As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_SENDDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_SENDDATEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUSDAT")>
            Public Property KOMU_STATUSDAT As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_STATUSDATColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_STATUSDATColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TARGETDATE")>
            Public Property KOMU_TARGETDATE As Date
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_TARGETDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, KOMUView).KOMU_TARGETDATEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property KOMU_USERÄN1 As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KOMU_USERÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property KOMU_USERÄN2 As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KOMU_USERÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property KOMU_USERÄN3 As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KOMU_USERÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERZU")>
            Public Property KOMU_USERZU As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KOMU_USERZUColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KOMU_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' KIND_VALUE is labelled KIND_DESC and KIND_VALUEDB is labelled KIND. This matches
            ''' KOMURow, where KIND_DESC returns VALUE and KIND returns VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("KIND_DESC")>
            Public Property KIND_VALUE As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KIND_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KIND_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing KIND_VALUEDB here sets only that one column. Unlike KOMURow.KIND, it does
            ''' not also copy the value into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("KIND")>
            Public Property KIND_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KIND_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KIND_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining KIND columns use their own prefixed names as labels.
            ''' </summary>
            <System.ComponentModel.DisplayName("KIND_VALUEFIC")>
            Public Property KIND_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KIND_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KIND_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KIND_VALUEINFOCONDPARAM")>
            Public Property KIND_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KIND_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KIND_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KIND_VALUEQMODE")>
            Public Property KIND_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).KIND_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).KIND_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' SENDER_VALUE is labelled SENDER_DESC, in line with KOMURow.SENDER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENDER_DESC")>
            Public Property SENDER_VALUE As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).SENDER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).SENDER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing SENDER_VALUE1 here is independent of SENDER_VALUEDB. Only KOMURow.SENDER
            ''' clears VALUE1 on a change.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENDER_VALUE1")>
            Public Property SENDER_VALUE1 As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).SENDER_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).SENDER_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SENDER. Setting it through the view writes only VALUEDB, not VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENDER")>
            Public Property SENDER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).SENDER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).SENDER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENDER_VALUEFIC")>
            Public Property SENDER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).SENDER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).SENDER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENDER_VALUEINFOCONDPARAM")>
            Public Property SENDER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).SENDER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).SENDER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENDER_VALUEQMODE")>
            Public Property SENDER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).SENDER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).SENDER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' STATUS_VALUE is labelled STATUS_DESC, the same pairing as for KIND and SENDER.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS_DESC")>
            Public Property STATUS_VALUE As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).STATUS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).STATUS_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled STATUS. A write here changes VALUEDB alone, without the VALUE copy that
            ''' KOMURow.STATUS makes.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS")>
            Public Property STATUS_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).STATUS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).STATUS_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUEFIC")>
            Public Property STATUS_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).STATUS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).STATUS_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUEINFOCONDPARAM")>
            Public Property STATUS_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).STATUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).STATUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The last view property. Its label is its own name, as with the other VALUEQMODE
            ''' columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS_VALUEQMODE")>
            Public Property STATUS_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, KOMUView).STATUS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KOMUView).STATUS_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

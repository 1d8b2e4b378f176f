' Defines a typed data model for HOCD records: an inner HOCDTable owns the columns and rows, and
' HOCDView exposes every table column again under a name with an HOCD_ prefix for use by row
' views. Built from a document, HOCDTable adds its columns, creates four child tables and links
' its PKEY to each child's REFPKEY through relations. HOCDRow reaches those children by looking up
' the rows whose REFPKEY equals its own PKEY, and some of its accessors create the rows on demand.
' USERDATAENIDBERTable and USERDATZUIDBERTable share one column layout and back the LastModifiedBy
' and Author values of a row. HOCDRowView reads and writes through the view columns, which
' CreateColumns builds from the inner table's columns.
Imports System.ComponentModel
Imports ObroFen.Data

Namespace BaseTypes.P6.HOCD
    ''' <summary>
    ''' HOCDView exposes the columns of one HOCDTable as view columns whose names carry an HOCD_
    ''' prefix, and hands out HOCDRowView objects that read and write through them. The inner table
    ''' is found under the key "HOCD", the same name passed to every base constructor call below, so
    ''' renaming one without the other breaks CreateColumns.
    ''' </summary>
    Public Class HOCDView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side columns, one per inner table column, declared with the same type for both
        ''' generic arguments; they hold Nothing until CreateColumns assigns them, and the public
        ''' properties below return them unchanged.
        ''' </summary>
        Protected _HOCD_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _HOCD_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _HOCD_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' DATUMZU is typed Date like the three numbered DATUMÄN columns, so its inner column is
        ''' declared with Date.MinValue as default rather than Nothing.
        ''' </summary>
        Protected _HOCD_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' Double-typed, like VGRUFAR; the inner column is declared with 0 as its default value.
        ''' </summary>
        Protected _HOCD_HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        ''' <summary>
        ''' Wraps the inner PKEY column, the table's primary key and the parent side of every
        ''' relation HOCDTable creates.
        ''' </summary>
        Protected _HOCD_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The four RT_FIPASPRBEZEICHNUNGn columns match the four RT_FIPASPRIDn columns by number;
        ''' all eight are strings whose inner default is Nothing.
        ''' </summary>
        Protected _HOCD_RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' STICHWORT and the five TEXTEL columns are plain string columns with no key or relation
        ''' role in this class.
        ''' </summary>
        Protected _HOCD_STICHWORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_TEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_TEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_TEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_TEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_TEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Numbered 1 to 3 like the DATUMÄN columns; in the inner table each USERÄNn is registered
        ''' right after DATUMÄNn.
        ''' </summary>
        Protected _HOCD_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _HOCD_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Last of the view columns in alphabetical declaration order; CreateColumns adds them to
        ''' Columns in this same order.
        ''' </summary>
        Protected _HOCD_VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)

        ''' <summary>
        ''' Builds a new HOCDTable for the document, which also creates its child tables and
        ''' relations, and passes it to the table constructor; each call therefore makes a separate
        ''' table rather than reusing one.
        ''' </summary>
        Public Sub New(ByVal document As HOCDDocument)
            ' A Me.New call has to be the first statement of a VB constructor, so the table is
            ' constructed inline as its argument.
            Me.New(New HOCDView.HOCDTable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table; child tables and relations come from however that table was
        ''' constructed, since nothing here creates them.
        ''' </summary>
        Public Sub New(ByVal mt As HOCDView.HOCDTable)
            ' The name "HOCD" is the key CreateColumns later uses in _tables, so both strings must
            ' stay equal.
            MyBase.New("HOCD", mt)
        End Sub

        ''' <summary>
        ''' Creates a view tied to a parent row view and a relation; both arguments go unchanged to
        ''' the base class, and nothing here checks that the relation leads to HOCD rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As HOCDView.HOCDRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("HOCD", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor but starting from a raw HOCDRow of the inner table
        ''' instead of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As HOCDView.HOCDTable.HOCDRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("HOCD", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Connects each view column to its inner table column and registers it in Columns. Every
        ''' view column takes the inner column's name with an HOCD_ prefix, for example inner
        ''' TEXTEL03 becomes HOCD_TEXTEL03, and its generic type arguments equal the inner column's
        ''' type, Date, Double or String. Columns are added alphabetically here, not in the
        ''' PKEY-first order of HOCDTable.AddColumns, so code that walks Columns by position sees a
        ''' different order in the view than in the table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Fetches the inner table under the key "HOCD"; DirectCast throws InvalidCastException
            ' if that entry is some other table type, and the lookup depends on the name given to
            ' the base constructors.
            Dim _innerTable As HOCDView.HOCDTable = DirectCast(Me._tables.Value("HOCD"), HOCDView.HOCDTable)

            ' Each field is assigned before the column is added, so the matching public property
            ' returns the very object that Columns holds.
            Me._HOCD_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("HOCD_DATUMÄN1", _innerTable.DATUMÄN1Column)
            ' Without this Add the column would be reachable only through its typed property, not
            ' through the view's Columns collection.
            Me.Columns.Add(Me._HOCD_DATUMÄN1Column)

            Me._HOCD_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("HOCD_DATUMÄN2", _innerTable.DATUMÄN2Column)
            Me.Columns.Add(Me._HOCD_DATUMÄN2Column)

            Me._HOCD_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("HOCD_DATUMÄN3", _innerTable.DATUMÄN3Column)
            Me.Columns.Add(Me._HOCD_DATUMÄN3Column)

            Me._HOCD_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("HOCD_DATUMZU", _innerTable.DATUMZUColumn)
            Me.Columns.Add(Me._HOCD_DATUMZUColumn)

            ' HGRUFAR and VGRUFAR are the two Double columns of the view; all other columns are
            ' Date or String.
            Me._HOCD_HGRUFARColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("HOCD_HGRUFAR", _innerTable.HGRUFARColumn)
            Me.Columns.Add(Me._HOCD_HGRUFARColumn)

            ' PKEY is wrapped like any other column; its key flag lives on the inner column, set
            ' through IsPKey in the table declaration.
            Me._HOCD_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_PKEY", _innerTable.PKEYColumn)
            Me.Columns.Add(Me._HOCD_PKEYColumn)

            ' The RT_FIPASPR columns are added in name order, so all four BEZEICHNUNG columns come
            ' before the four ID columns, unlike the alternating ID and BEZEICHNUNG order inside
            ' the table.
            Me._HOCD_RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRBEZEICHNUNG1", _innerTable.RT_FIPASPRBEZEICHNUNG1Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRBEZEICHNUNG1Column)

            Me._HOCD_RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRBEZEICHNUNG2", _innerTable.RT_FIPASPRBEZEICHNUNG2Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRBEZEICHNUNG2Column)

            Me._HOCD_RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRBEZEICHNUNG3", _innerTable.RT_FIPASPRBEZEICHNUNG3Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRBEZEICHNUNG3Column)

            Me._HOCD_RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRBEZEICHNUNG4", _innerTable.RT_FIPASPRBEZEICHNUNG4Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRBEZEICHNUNG4Column)

            Me._HOCD_RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRID1", _innerTable.RT_FIPASPRID1Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRID1Column)

            Me._HOCD_RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRID2", _innerTable.RT_FIPASPRID2Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRID2Column)

            Me._HOCD_RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRID3", _innerTable.RT_FIPASPRID3Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRID3Column)

            Me._HOCD_RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_RT_FIPASPRID4", _innerTable.RT_FIPASPRID4Column)
            Me.Columns.Add(Me._HOCD_RT_FIPASPRID4Column)

            ' STICHWORT sorts between the RT_FIPASPR and TEXTEL groups, which fixes its position
            ' in Columns.
            Me._HOCD_STICHWORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_STICHWORT", _innerTable.STICHWORTColumn)
            Me.Columns.Add(Me._HOCD_STICHWORTColumn)

            ' The five TEXTEL columns use zero-padded numbers, so their alphabetical and numeric
            ' orders agree.
            Me._HOCD_TEXTEL01Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_TEXTEL01", _innerTable.TEXTEL01Column)
            Me.Columns.Add(Me._HOCD_TEXTEL01Column)

            Me._HOCD_TEXTEL02Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_TEXTEL02", _innerTable.TEXTEL02Column)
            Me.Columns.Add(Me._HOCD_TEXTEL02Column)

            Me._HOCD_TEXTEL03Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_TEXTEL03", _innerTable.TEXTEL03Column)
            Me.Columns.Add(Me._HOCD_TEXTEL03Column)

            Me._HOCD_TEXTEL04Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_TEXTEL04", _innerTable.TEXTEL04Column)
            Me.Columns.Add(Me._HOCD_TEXTEL04Column)

            Me._HOCD_TEXTEL05Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_TEXTEL05", _innerTable.TEXTEL05Column)
            Me.Columns.Add(Me._HOCD_TEXTEL05Column)

            ' USERÄN1 to USERÄN3 and USERZU come after the TEXTEL group because of name order; in
            ' the table each sits directly after its DATUM column.
            Me._HOCD_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_USERÄN1", _innerTable.USERÄN1Column)
            Me.Columns.Add(Me._HOCD_USERÄN1Column)

            Me._HOCD_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_USERÄN2", _innerTable.USERÄN2Column)
            Me.Columns.Add(Me._HOCD_USERÄN2Column)

            Me._HOCD_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_USERÄN3", _innerTable.USERÄN3Column)
            Me.Columns.Add(Me._HOCD_USERÄN3Column)

            Me._HOCD_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCD_USERZU", _innerTable.USERZUColumn)
            Me.Columns.Add(Me._HOCD_USERZUColumn)

            ' VGRUFAR is added last, giving Columns 25 entries, one for each column
            ' HOCDTable.AddColumns registers.
            Me._HOCD_VGRUFARColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("HOCD_VGRUFAR", _innerTable.VGRUFARColumn)
            Me.Columns.Add(Me._HOCD_VGRUFARColumn)
        End Sub

        '<summary>
        'Gets the DATUMÄN1 column.
        '</summary>
        Public ReadOnly Property HOCD_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                ' Returns Nothing if read before CreateColumns has assigned the field.
                Return _HOCD_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property HOCD_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                ' Read by HOCDRowView.HOCD_DATUMÄN2, which converts it to the single-argument
                ' column type for the base Get and Set.
                Return _HOCD_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property HOCD_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _HOCD_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property HOCD_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _HOCD_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property HOCD_HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
            Get
                ' Backs HOCDRowView.HOCD_HGRUFAR; the Double type here must stay in step with that
                ' property's CType target.
                Return _HOCD_HGRUFARColumn
            End Get
        End Property

        Public ReadOnly Property HOCD_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Gives row views access to PKEY, the value every child accessor of HOCDRow
                ' matches against REFPKEY.
                Return _HOCD_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' One of eight RT_FIPASPR view columns; each has its own field and property, so
                ' adding another pair means a new field, a CreateColumns entry, a property here
                ' and one in HOCDRowView.
                Return _HOCD_RT_FIPASPRBEZEICHNUNG1Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_RT_FIPASPRBEZEICHNUNG2Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_RT_FIPASPRBEZEICHNUNG3Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_RT_FIPASPRBEZEICHNUNG4Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Property names repeat the field name without the leading underscore; HOCDRowView
                ' refers to these names, so renaming one has to be mirrored there.
                Return _HOCD_RT_FIPASPRID1Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_RT_FIPASPRID2Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_RT_FIPASPRID3Column
            End Get
        End Property

        Public ReadOnly Property HOCD_RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_RT_FIPASPRID4Column
            End Get
        End Property

        Public ReadOnly Property HOCD_STICHWORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Backs HOCDRowView.HOCD_STICHWORT.
                Return _HOCD_STICHWORTColumn
            End Get
        End Property

        Public ReadOnly Property HOCD_TEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' ReadOnly applies to the column object, which cannot be replaced through this
                ' property; cell values are still written through the row view.
                Return _HOCD_TEXTEL01Column
            End Get
        End Property

        Public ReadOnly Property HOCD_TEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_TEXTEL02Column
            End Get
        End Property

        Public ReadOnly Property HOCD_TEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_TEXTEL03Column
            End Get
        End Property

        Public ReadOnly Property HOCD_TEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_TEXTEL04Column
            End Get
        End Property

        Public ReadOnly Property HOCD_TEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_TEXTEL05Column
            End Get
        End Property

        Public ReadOnly Property HOCD_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Backs HOCDRowView.HOCD_USERÄN1; the Ä is part of the identifier and must be
                ' written exactly in callers.
                Return _HOCD_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property HOCD_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property HOCD_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HOCD_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property HOCD_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Backs HOCDRowView.HOCD_USERZU.
                Return _HOCD_USERZUColumn
            End Get
        End Property

        Public ReadOnly Property HOCD_VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
            Get
                ' Last column property; like the others it creates nothing lazily, so it depends
                ' on CreateColumns having run.
                Return _HOCD_VGRUFARColumn
            End Get
        End Property

        '<summary>
        'Creates a new strongly typed view row based on the inner row given by the underlying table.
        '</summary>
        '<param name="innerRow">
        'The inner row.
        '</param>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps a row from the inner table in a typed HOCDRowView bound to this view, which
            ' lets the row view's properties cast their container back to HOCDView. A row of any
            ' type other than HOCDRow makes the DirectCast throw InvalidCastException.
            Return New HOCDView.HOCDRowView(Me, DirectCast(innerRow, HOCDView.HOCDTable.HOCDRow))
        End Function
        ''' <summary>
        ''' Reports HOCDRowView, the same type NewRow produces, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HOCDView.HOCDRowView)
            End Get
        End Property

#Region "Tables and Rows"
        ''' <summary>
        ''' Inner table holding HOCD rows. The document constructor builds the complete structure of
        ''' columns, four child tables and a relation from PKEY to each child's REFPKEY, while the
        ''' protected parameterless constructor builds the columns alone for Clone.
        ''' </summary>
        Public Class HOCDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone; it registers no document, child tables or relations of its own.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HOCD")
                ' In VB, instance field initializers run right after the MyBase.New call, so every
                ' column field is already populated when AddColumns reads it here.
                AddColumns()
                ' InitClass comes last so it runs over the complete column set.
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor: registers the table with the document and builds the full HOCD
            ''' structure in the fixed order of columns, child tables, relations and InitClass.
            ''' </summary>
            Public Sub New(ByVal document As HOCDDocument)
                MyBase.New("HOCD", document)
                ' Columns come first because CreateRelation below looks up PKEY through
                ' Columns.Column.
                AddColumns()
                ' Child tables must exist before the relations, since each CreateRelation call
                ' fetches the child's REFPKEY column by table name through MyBase.Column.
                CreateChildTables()
                ' Links PKEY of this table to REFPKEY of HOCDST01; the child table name and the
                ' REFPKEY column name are strings that must match the child table's own names.
                CreateRelation("HOCD_HOCDST01", Columns.Column("PKEY"), MyBase.Column("HOCDST01", "REFPKEY"), True)
                ' Same parent-to-child link for BV_NRPREISBER, whose rows the BV_NRPREISBER_Row
                ' accessors find through the REFPKEY index.
                CreateRelation("HOCD_BV_NRPREISBER", Columns.Column("PKEY"), MyBase.Column("BV_NRPREISBER", "REFPKEY"), True)
                ' Links to USERDATAENIDBER, the table behind LastModifiedBy and
                ' LastModifiedBy_DESC.
                CreateRelation("HOCD_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' Links to USERDATZUIDBER, the table behind Author and Author_DESC.
                CreateRelation("HOCD_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                ' InitClass runs after every relation is in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Produces a copy through the base InitClone, starting from the parameterless
            ''' constructor rather than the document one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The fresh instance has columns but creates no child tables or relations itself;
                ' anything further is up to InitClone.
                Return MyBase.InitClone(New HOCDView.HOCDTable())
            End Function

            ''' <summary>
            ''' Registers the 25 column fields in a fixed order: PKEY first, then each DATUM column
            ''' followed by its USER column, STICHWORT, the five TEXTEL columns, the two Double
            ''' factors and the four RT_FIPASPRID and BEZEICHNUNG pairs.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is registered first; it is also the column the document constructor fetches
                ' by name for its relations, so its name string must stay "PKEY".
                Columns.Add(Me.PKEYColumn)
                ' Each DATUMÄNn column is directly followed by USERÄNn, and DATUMZU by USERZU.
                Columns.Add(Me.DATUMÄN1Column)
                Columns.Add(Me.USERÄN1Column)
                Columns.Add(Me.DATUMÄN2Column)
                Columns.Add(Me.USERÄN2Column)
                Columns.Add(Me.DATUMÄN3Column)
                Columns.Add(Me.USERÄN3Column)
                Columns.Add(Me.DATUMZUColumn)
                Columns.Add(Me.USERZUColumn)
                ' STICHWORT and TEXTEL01 to TEXTEL05 follow the date and user block.
                Columns.Add(Me.STICHWORTColumn)
                Columns.Add(Me.TEXTEL01Column)
                Columns.Add(Me.TEXTEL02Column)
                Columns.Add(Me.TEXTEL03Column)
                Columns.Add(Me.TEXTEL04Column)
                Columns.Add(Me.TEXTEL05Column)
                ' The two Double columns, each declared with a default of 0.
                Columns.Add(Me.HGRUFARColumn)
                Columns.Add(Me.VGRUFARColumn)
                ' Each RT_FIPASPRIDn is followed by the RT_FIPASPRBEZEICHNUNGn with the same
                ' number.
                Columns.Add(Me.RT_FIPASPRID1Column)
                Columns.Add(Me.RT_FIPASPRBEZEICHNUNG1Column)
                Columns.Add(Me.RT_FIPASPRID2Column)
                Columns.Add(Me.RT_FIPASPRBEZEICHNUNG2Column)
                Columns.Add(Me.RT_FIPASPRID3Column)
                Columns.Add(Me.RT_FIPASPRBEZEICHNUNG3Column)
                Columns.Add(Me.RT_FIPASPRID4Column)
                Columns.Add(Me.RT_FIPASPRBEZEICHNUNG4Column)
            End Sub

            ''' <summary>
            ''' Creates the four child tables, each receiving this table as its parent through its
            ''' constructor. Being Overridable and called from a constructor, an override runs
            ''' before any derived constructor body, so it must not rely on state that body sets.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' HOCDST01 is defined in its own view class; its rows are reached through
                ' HOCDRow.HOCDST01_Row and HOCDST01_Rows.
                Dim __HOCDST01Table As New HOCDST01View.HOCDST01Table(Me)
                ' BV_NRPREISBER likewise comes from its own view class and feeds the
                ' BV_NRPREISBER_Row accessors.
                Dim __BV_NRPREISBERTable As New BV_NRPREISBERView.BV_NRPREISBERTable(Me)
                ' The two user-data tables are nested in HOCDView and share one column layout.
                Dim __USERDATAENIDBERTable As New HOCDView.USERDATAENIDBERTable(Me)
                ' Its first row matching a parent's PKEY supplies that parent's Author and
                ' Author_DESC.
                Dim __USERDATZUIDBERTable As New HOCDView.USERDATZUIDBERTable(Me)
            End Sub

            'Creates a view based on this table.
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Ignores both parentRelation and parentRow and wraps this table in a new
                ' top-level HOCDView; each call creates a new view object.
                Return New HOCDView(Me)
            End Function

            ''' <summary>
            ''' Stamps the primary key column of a new row with the base-supplied initial value, so
            ''' every new HOCDRow starts with that value in PKEY until a caller writes its own.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = MyBase.initialPrimaryKeyValue
                ' Returns the same row it was given, so NewRow can pass the call straight through.
                Return result
            End Function

            'Creates a new row.
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the row and initialises its key but does not add it to the table; as the
                ' child accessors show for their own tables, AddRow has to follow.
                Return InitRow(New HOCDView.HOCDTable.HOCDRow(Me))
            End Function

            'Gets the type of row this table holds.
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the same type that NewRow constructs.
                    Return GetType(HOCDView.HOCDTable.HOCDRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the enum member whose underlying value is 0, while the two user-data tables
            ''' below return 2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return CType(0, PatConstants.enumTableKind)
                End Get
            End Property

            '<summary>
            'Kennung des Userdaten-Textbausteins
            '</summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            '<summary>
            'Datum
            '</summary>
            Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
            '<summary>
            'Zulassungsinhaber
            '</summary>
            Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
            '<summary>
            'Datum
            '</summary>
            Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
            '<summary>
            'Zulassungsinhaber
            '</summary>
            Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
            '<summary>
            'Datum
            '</summary>
            Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
            '<summary>
            'Zulassungsinhaber
            '</summary>
            Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
            '<summary>
            'Datum
            '</summary>
            Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Date.MinValue)
            '<summary>
            'Zulassungsinhaber
            '</summary>
            Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
            '<summary>
            'Stichworte zu einem Hinweis
            '</summary>
            Public ReadOnly STICHWORTColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("STICHWORT", Nothing)
            '<summary>
            'Felder für Bemerkungen etc.
            '</summary>
            Public ReadOnly TEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL01", Nothing)
            '<summary>
            'Felder für Bemerkungen etc.
            '</summary>
            Public ReadOnly TEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL02", Nothing)
            '<summary>
            'Felder für Bemerkungen etc.
            '</summary>
            Public ReadOnly TEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL03", Nothing)
            '<summary>
            'Felder für Bemerkungen etc.
            '</summary>
            Public ReadOnly TEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL04", Nothing)
            '<summary>
            'Felder für Bemerkungen etc.
            '</summary>
            Public ReadOnly TEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("TEXTEL05", Nothing)
            '<summary>
            'Bewertung für horizontale Gruppierung (= Faktor für Darstellungsweite)
            '</summary>
            Public ReadOnly HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double) = New ObroFen.Data.Generic.ModelColumn(Of Double)("HGRUFAR", 0)
            '<summary>
            'Bewertung für vertikale Gruppierung (= Faktor für Darstellungshöhe)
            '</summary>
            Public ReadOnly VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double) = New ObroFen.Data.Generic.ModelColumn(Of Double)("VGRUFAR", 0)
            '<summary>
            'Kürzel in der Systemsprache (siehe FIPASPRC)
            '</summary>
            Public ReadOnly RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
            '<summary>
            'Bezeichnung des fiktiven Projektes in der angegebenen Systemsprache
            '</summary>
            Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
            '<summary>
            'Kürzel in der Systemsprache (siehe FIPASPRC)
            '</summary>
            Public ReadOnly RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
            '<summary>
            'Bezeichnung des fiktiven Projektes in der angegebenen Systemsprache
            '</summary>
            Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
            '<summary>
            'Kürzel in der Systemsprache (siehe FIPASPRC)
            '</summary>
            Public ReadOnly RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
            '<summary>
            'Bezeichnung des fiktiven Projektes in der angegebenen Systemsprache
            '</summary>
            Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
            '<summary>
            'Kürzel in der Systemsprache (siehe FIPASPRC)
            '</summary>
            Public ReadOnly RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
            '<summary>
            'Bezeichnung des fiktiven Projektes in der angegebenen Systemsprache
            '</summary>
            Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)
            ''' <summary>
            ''' Typed row of HOCDTable. Its column properties read and write through the table's
            ''' column fields, and its child accessors find related rows by matching their REFPKEY
            ''' to this row's PKEY, in some cases creating them.
            ''' </summary>
            Public Class HOCDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Must be given its HOCDTable; every property casts the base container back to
                ''' that type.
                ''' </summary>
                Public Sub New(table As HOCDView.HOCDTable)
                    MyBase.New(table)
                End Sub

                '<value>
                'An alphanumeric refrence key that identifies a record (ID, REFID, PKEY, REFPKEY).
                '</value>
                Public Property PKEY As String
                    Get
                        ' Values are addressed by column object, not by name, so the container has
                        ' to be the HOCDTable whose PKEYColumn field is used; any other container
                        ' makes the DirectCast throw InvalidCastException.
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).PKEYColumn)
                    End Get
                    Set
                        ' Every child accessor below keys its lookup on the value stored here at
                        ' the moment of the call.
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Date-typed; its column is declared with Date.MinValue as default.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMÄN1Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMÄN1Column, Value)
                    End Set
                End Property

                ''' <summary>
                ''' String columns such as this one are declared with Nothing as their default.
                ''' </summary>
                Public Property USERÄN1 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).USERÄN1Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).USERÄN1Column, Value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMÄN2Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMÄN2Column, Value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).USERÄN2Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).USERÄN2Column, Value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMÄN3Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMÄN3Column, Value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).USERÄN3Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).USERÄN3Column, Value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMZU and USERZU form a fourth date and user pair, separate from the three
                ''' numbered DATUMÄN and USERÄN pairs.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMZUColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).DATUMZUColumn, Value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).USERZUColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).USERZUColumn, Value)
                    End Set
                End Property

                Public Property STICHWORT As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).STICHWORTColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).STICHWORTColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' TEXTEL01 to TEXTEL05 are five separate properties over five columns; none of
                ''' them trims, checks or limits the text.
                ''' </summary>
                Public Property TEXTEL01 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL01Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL01Column, Value)
                    End Set
                End Property

                Public Property TEXTEL02 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL02Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL02Column, Value)
                    End Set
                End Property

                Public Property TEXTEL03 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL03Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL03Column, Value)
                    End Set
                End Property

                Public Property TEXTEL04 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL04Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL04Column, Value)
                    End Set
                End Property

                Public Property TEXTEL05 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL05Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).TEXTEL05Column, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Double with a declared column default of 0; the setter stores the value as
                ''' given, with no range check.
                ''' </summary>
                Public Property HGRUFAR As Double
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).HGRUFARColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).HGRUFARColumn, Value)
                    End Set
                End Property

                Public Property VGRUFAR As Double
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).VGRUFARColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).VGRUFARColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Each RT_FIPASPRIDn has a matching RT_FIPASPRBEZEICHNUNGn property; the row does
                ''' not keep the two in step.
                ''' </summary>
                Public Property RT_FIPASPRID1 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID1Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID1Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG1 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG1Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG1Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRID2 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID2Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID2Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG2 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG2Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG2Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRID3 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID3Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID3Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG3 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG3Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG3Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRID4 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID4Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRID4Column, Value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG4 As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG4Column)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, HOCDView.HOCDTable).RT_FIPASPRBEZEICHNUNG4Column, Value)
                    End Set
                End Property


                ''' <summary>
                ''' Default indexed property, so row(i) returns the i-th HOCDST01 child of this row.
                ''' Children are the HOCDST01 rows whose REFPKEY equals this row's PKEY, taken from
                ''' the REFPKEY index in that index's order. When rowIndex is past the end,
                ''' ensureRow False gives Nothing and ensureRow True appends rows until the index
                ''' exists. Example: with one child and rowIndex 2, two rows are added with IDX 1
                ''' and IDX 2, and the second is returned.
                ''' </summary>
                Default Public ReadOnly Property HOCDST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As HOCDST01View.HOCDST01Table.HOCDST01Row
                    Get
                        Dim _childRow As HOCDST01View.HOCDST01Table.HOCDST01Row

                        ' Fetches the child table by the name "HOCDST01", the same name used in
                        ' CreateRelation.
                        Dim _HOCDST01Table As HOCDST01View.HOCDST01Table = MyBase.GetSafeChildTableProperties("HOCDST01")
                        ' The index on REFPKEY yields the children of this row; its Rows
                        ' collection is read again by the loop condition after each AddRow below.
                        Dim _filteredRows As ObroFen.Data.Collections.ModelRowCollection = _HOCDST01Table.IndexContainer.GetIndex(_HOCDST01Table.REFPKEYColumn).Rows(Me.PKEY)

                        ' A rowIndex inside the current child count returns the existing row
                        ' unchanged.
                        If _filteredRows.Count > rowIndex Then
                            _childRow = _filteredRows(rowIndex)
                        ElseIf ensureRow = True Then
                            ' Entered only when rowIndex is at or past the count, so the body runs
                            ' at least once and, provided each AddRow grows the filtered
                            ' collection by one, adds rowIndex minus count plus one rows.
                            Do
                                ' NewRow of the child table builds and initialises a row but does
                                ' not add it.
                                _childRow = _HOCDST01Table.NewRow()
                                ' Gives each child a fresh GUID in N format, 32 hex digits without
                                ' hyphens, as its PKEY, replacing the initial key InitRow set.
                                _childRow.PKEY = System.Guid.NewGuid().ToString("N")
                                ' Ties the child to this row; it is this value that puts the row
                                ' into the REFPKEY lookup after AddRow.
                                _childRow.REFPKEY = Me.PKEY
                                ' IDX receives the child count before the add, so appended rows
                                ' are numbered on from the current count, e.g. 1 and 2 when one
                                ' child already exists.
                                _childRow.IDX = _filteredRows.Count
                                ' Adding the row grows _filteredRows, which the loop condition
                                ' re-reads; the loop ends once the index lists more than rowIndex
                                ' children.
                                _HOCDST01Table.AddRow(_childRow)
                            Loop While (_filteredRows.Count <= rowIndex)
                        Else
                            ' Without ensureRow an out-of-range index yields Nothing rather than
                            ' an exception, so callers must check for Nothing.
                            _childRow = Nothing
                        End If

                        ' After the loop, the row returned is the last one appended, whose IDX
                        ' equals rowIndex.
                        Return _childRow
                    End Get
                End Property

                ''' <summary>
                ''' All HOCDST01 children of this row, typed, from the same REFPKEY index; unlike
                ''' the indexed accessor it never adds rows.
                ''' </summary>
                Public ReadOnly Property HOCDST01_Rows As IEnumerable(Of HOCDST01View.HOCDST01Table.HOCDST01Row)
                    Get
                        Dim _HOCDST01Table As HOCDST01View.HOCDST01Table = MyBase.GetSafeChildTableProperties("HOCDST01")
                        Dim _filteredRows As ObroFen.Data.Collections.ModelRowCollection = _HOCDST01Table.IndexContainer.GetIndex(_HOCDST01Table.REFPKEYColumn).Rows(Me.PKEY)
                        ' AsEnumerable(Of T) exposes the filtered collection under the HOCDST01Row
                        ' type.
                        Return _filteredRows.AsEnumerable(Of HOCDST01View.HOCDST01Table.HOCDST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and on-demand creation as HOCDST01_Row, applied to BV_NRPREISBER
                ''' children, but declared without Default, so it is reached by name, as in
                ''' row.BV_NRPREISBER_Row(i, True).
                ''' </summary>
                Public ReadOnly Property BV_NRPREISBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_NRPREISBERView.BV_NRPREISBERTable.BV_NRPREISBERRow
                    Get
                        Dim _childRow As BV_NRPREISBERView.BV_NRPREISBERTable.BV_NRPREISBERRow

                        Dim _BV_NRPREISBERTable As BV_NRPREISBERView.BV_NRPREISBERTable = MyBase.GetSafeChildTableProperties("BV_NRPREISBER")
                        ' Rows whose REFPKEY equals this row's PKEY, from the child table's
                        ' REFPKEY index.
                        Dim _filteredRows As ObroFen.Data.Collections.ModelRowCollection = _BV_NRPREISBERTable.IndexContainer.GetIndex(_BV_NRPREISBERTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' An index within the existing children returns that child directly.
                        If _filteredRows.Count > rowIndex Then
                            _childRow = _filteredRows(rowIndex)
                        ElseIf ensureRow = True Then
                            ' Appends rows one at a time until index rowIndex exists, each with a
                            ' new GUID key, REFPKEY set to this PKEY and IDX set to the count
                            ' before the add.
                            Do
                                _childRow = _BV_NRPREISBERTable.NewRow()
                                _childRow.PKEY = System.Guid.NewGuid().ToString("N")
                                _childRow.REFPKEY = Me.PKEY
                                _childRow.IDX = _filteredRows.Count
                                _BV_NRPREISBERTable.AddRow(_childRow)
                            Loop While (_filteredRows.Count <= rowIndex)
                        Else
                            ' Out of range without ensureRow gives Nothing.
                            _childRow = Nothing
                        End If

                        Return _childRow
                    End Get
                End Property

                ''' <summary>
                ''' Typed sequence of all BV_NRPREISBER children; reading it creates nothing.
                ''' </summary>
                Public ReadOnly Property BV_NRPREISBER_Rows As IEnumerable(Of BV_NRPREISBERView.BV_NRPREISBERTable.BV_NRPREISBERRow)
                    Get
                        Dim _BV_NRPREISBERTable As BV_NRPREISBERView.BV_NRPREISBERTable = MyBase.GetSafeChildTableProperties("BV_NRPREISBER")
                        Dim _filteredRows As ObroFen.Data.Collections.ModelRowCollection = _BV_NRPREISBERTable.IndexContainer.GetIndex(_BV_NRPREISBERTable.REFPKEYColumn).Rows(Me.PKEY)
                        Return _filteredRows.AsEnumerable(Of BV_NRPREISBERView.BV_NRPREISBERTable.BV_NRPREISBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the USERDATAENIDBER row of this HOCD row, creating and adding one if
                ''' none exists, so even a read adds a row to the child table. If several rows carry
                ''' this PKEY, the first in index order wins.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As HOCDView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim _childRow As HOCDView.USERDATAENIDBERTable.USERDATAENIDBERRow

                        Dim _USERDATAENIDBERTable As HOCDView.USERDATAENIDBERTable = MyBase.GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim _filteredRows As ObroFen.Data.Collections.ModelRowCollection = _USERDATAENIDBERTable.IndexContainer.GetIndex(_USERDATAENIDBERTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' Any existing child is reused, whatever the count.
                        If _filteredRows.Count <> 0 Then
                            _childRow = _filteredRows(0)
                        Else
                            ' The new row gets a GUID key and this row's PKEY as REFPKEY; IDX is
                            ' not set and keeps its declared default of 0.
                            _childRow = _USERDATAENIDBERTable.NewRow()
                            _childRow.PKEY = System.Guid.NewGuid().ToString("N")
                            _childRow.REFPKEY = Me.PKEY
                            ' Adding it makes later calls find this same row instead of creating
                            ' another.
                            _USERDATAENIDBERTable.AddRow(_childRow)
                        End If
                        Return _childRow
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the VALUEDB column of the USERDATAENIDBER child row. Reading it goes
                ''' through USERDATAENIDBER_Row and so creates that row if it is missing.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' With evaluates USERDATAENIDBER_Row once, so the setter looks up or
                        ' creates the child row a single time.
                        With Me.USERDATAENIDBER_Row
                            ' Writes happen only when Compare.String reports that the stored
                            ' VALUEDB and the new value differ, so an unchanged value leaves the
                            ' row untouched.
                            If (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) = False) Then
                                ' VALUEDB and VALUE are written together here, so after this
                                ' setter LastModifiedBy and LastModifiedBy_DESC return the same
                                ' text.
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE column, which this class writes only together with VALUEDB; if
                ''' VALUE is set elsewhere it can differ from LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same pattern as USERDATAENIDBER_Row for the USERDATZUIDBER table: returns the
                ''' first child of this row there, adding one with a GUID key if none exists.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As HOCDView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim _childRow As HOCDView.USERDATZUIDBERTable.USERDATZUIDBERRow

                        Dim _USERDATZUIDBERTable As HOCDView.USERDATZUIDBERTable = MyBase.GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim _filteredRows As ObroFen.Data.Collections.ModelRowCollection = _USERDATZUIDBERTable.IndexContainer.GetIndex(_USERDATZUIDBERTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' An existing row is reused.
                        If _filteredRows.Count <> 0 Then
                            _childRow = _filteredRows(0)
                        Else
                            ' New row with a GUID key and the REFPKEY of this row; IDX stays at
                            ' its default.
                            _childRow = _USERDATZUIDBERTable.NewRow()
                            _childRow.PKEY = System.Guid.NewGuid().ToString("N")
                            _childRow.REFPKEY = Me.PKEY
                            _USERDATZUIDBERTable.AddRow(_childRow)
                        End If
                        Return _childRow
                    End Get
                End Property

                ''' <summary>
                ''' Stored in VALUEDB of the USERDATZUIDBER child row, which a read creates if
                ''' absent.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' Looks up or creates the child row once for the whole block.
                        With Me.USERDATZUIDBER_Row
                            ' Skips the write when Compare.String finds the value unchanged.
                            If (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) = False) Then
                                ' VALUEDB and VALUE receive the same value, so Author_DESC matches
                                ' Author after a set.
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB; both hold the same text after Author is set
                ''' here.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Child table keyed back to HOCD through REFPKEY; it supplies the text behind
        ''' LastModifiedBy. USERDATZUIDBERTable has the same columns and code under another table
        ''' name.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            '<summary>
            'Primärschlüssel
            '</summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}


            ''' <summary>
            ''' Holds the PKEY of the owning HOCD row; the REFPKEY index on this column is how
            ''' HOCDRow finds its child here.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            'Interne Laufzahl
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            'Kürzel
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            'Kurzbez. eines fiktiven Projekts
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            'Zusatzkürzel
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            'Info-Art
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            'Kürzel der verknüpften Tabelle
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
            'Wert ohne Einheit
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            'Kurzbeschreibung
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            'Zusatzsymbol
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            'Info-Kürzel
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            'Kürzel
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Used by Clone; builds the columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to its HOCD parent, as HOCDTable.CreateChildTables does when it
            ''' passes Me.
            ''' </summary>
            Public Sub New(ByVal parentTable As HOCDView.HOCDTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                ' Field initializers have already run after MyBase.New, so AddColumns finds every
                ' column field set.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through InitClone, starting from the parentless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the 13 column fields: PKEY, REFPKEY and IDX, then the five ID columns and
            ''' the five VALUE columns in matching sequence.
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

            '<summary>
            'Initalizes a row added to the table.
            '</summary>
            '<param name="result">
            'The current result row to initalize.
            '</param>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stamps the initial primary key value; HOCDRow.USERDATAENIDBER_Row overwrites
                ' PKEY with a GUID right after NewRow, so rows created there do not keep it.
                result(MyBase.PrimaryKeyColumn) = MyBase.initialPrimaryKeyValue
                Return result
            End Function

            '<summary>
            'Creates a new row.
            '</summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds and initialises a row without adding it; HOCDRow calls AddRow afterwards.
                Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Underlying value 2, the same as USERDATZUIDBERTable and different from the 0 of
            ''' HOCDTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return CType(2, PatConstants.enumTableKind)
                End Get
            End Property


            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable; its properties cast the container to that table
            ''' to reach its column fields.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Must be given its USERDATAENIDBERTable, the type every property casts the
                ''' container to.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                '<value>
                'Tablepath: USERDATAENIDBER.REFPKEY
                '</value>
                Public Property REFPKEY As String
                    Get
                        ' Set by HOCDRow to the parent's PKEY when it creates this row; the parent
                        ' finds the row only while this value matches its PKEY.
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Left at its default of 0 by USERDATAENIDBER_Row, which sets no IDX.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by LastModifiedBy_DESC and written together with VALUEDB by the
                ''' LastModifiedBy setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written by HOCDRow.LastModifiedBy.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Twin of USERDATAENIDBERTable with identical columns and code, registered under the name
        ''' USERDATZUIDBER; it supplies the text behind HOCDRow.Author.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            '<summary>
            'Primärschlüssel
            '</summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}


            ''' <summary>
            ''' Holds the owning HOCD row's PKEY and is the column the parent's index lookup matches
            ''' on.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            'Interne Laufzahl
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            'Kürzel
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            'Kurzbez. eines fiktiven Projekts
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            'Zusatzkürzel
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            'Info-Art
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            'Kürzel der verknüpften Tabelle
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
            'Wert ohne Einheit
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            'Kurzbeschreibung
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            'Zusatzsymbol
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            'Info-Kürzel
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            'Kürzel
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to the HOCD parent table passed in by CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As HOCDView.HOCDTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copy built from the parentless constructor through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Same 13 columns in the same order as USERDATAENIDBERTable, which keeps the column
            ''' positions of the two tables aligned.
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

            '<summary>
            'Initalizes a row added to the table.
            '</summary>
            '<param name="result">
            'The current result row to initalize.
            '</param>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Initial key value that HOCDRow.USERDATZUIDBER_Row replaces with a GUID.
                result(MyBase.PrimaryKeyColumn) = MyBase.initialPrimaryKeyValue
                Return result
            End Function

            '<summary>
            'Creates a new row.
            '</summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is not yet in the table; USERDATZUIDBER_Row adds it.
                Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Same underlying value 2 as the other user-data table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return CType(2, PatConstants.enumTableKind)
                End Get
            End Property


            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable, with the same properties as USERDATAENIDBERRow.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                '<value>
                'Tablepath: USERDATZUIDBER.REFPKEY
                '</value>
                Public Property REFPKEY As String
                    Get
                        ' Matched against the parent's PKEY by USERDATZUIDBER_Row.
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Not set by HOCDRow, so it keeps the column default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Source of Author_DESC, written by the Author setter together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written by HOCDRow.Author.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        MyBase.Set(DirectCast(MyBase._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class

#End Region


#Region "Row Accessor"
        '<summary>
        ' Represents strongly named ModelRowView for HOCD.
        '</summary>
        Partial Public Class HOCDRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName gives property-descriptor consumers such as data-bound grids the bare
            ''' column name without the HOCD_ prefix.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property HOCD_DATUMÄN1 As Date
                Get
                    ' Casts the container to HOCDView to reach its view column and converts that
                    ' column with CType to the single-argument ModelColumn type for the base Get;
                    ' a container that is not an HOCDView makes DirectCast throw
                    ' InvalidCastException.
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMÄN1Column, ObroFen.Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' The write goes through the same view column, which CreateColumns built from
                    ' the inner DATUMÄN1 column.
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMÄN1Column, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same read and write pattern as the property above, repeated for each remaining
            ''' column in alphabetical order.
            ''' </summary>
            <DisplayName("DATUMÄN2")>
            Public Property HOCD_DATUMÄN2 As Date
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMÄN2Column, ObroFen.Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMÄN2Column, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property HOCD_DATUMÄN3 As Date
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMÄN3Column, ObroFen.Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMÄN3Column, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property HOCD_DATUMZU As Date
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMZUColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_DATUMZUColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' The Double properties convert to ModelColumn(Of Double); the CType target type must
            ''' match the view column's type.
            ''' </summary>
            <DisplayName("HGRUFAR")>
            Public Property HOCD_HGRUFAR As Double
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_HGRUFARColumn, ObroFen.Data.Generic.ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_HGRUFARColumn, ObroFen.Data.Generic.ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' PKEY through the view; the child accessors of HOCDRow match REFPKEY against this
            ''' value, so writing it changes which children they find.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property HOCD_PKEY As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG1")>
            Public Property HOCD_RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG2")>
            Public Property HOCD_RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG3")>
            Public Property HOCD_RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG4")>
            Public Property HOCD_RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRBEZEICHNUNG4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID1")>
            Public Property HOCD_RT_FIPASPRID1 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID2")>
            Public Property HOCD_RT_FIPASPRID2 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID3")>
            Public Property HOCD_RT_FIPASPRID3 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID4")>
            Public Property HOCD_RT_FIPASPRID4 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_RT_FIPASPRID4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' STICHWORT, like every String property here, converts its view column to
            ''' ModelColumn(Of String).
            ''' </summary>
            <DisplayName("STICHWORT")>
            Public Property HOCD_STICHWORT As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_STICHWORTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_STICHWORTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TEXTEL01")>
            Public Property HOCD_TEXTEL01 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL01Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL01Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TEXTEL02")>
            Public Property HOCD_TEXTEL02 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL02Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL02Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TEXTEL03")>
            Public Property HOCD_TEXTEL03 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL03Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL03Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TEXTEL04")>
            Public Property HOCD_TEXTEL04 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL04Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL04Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("TEXTEL05")>
            Public Property HOCD_TEXTEL05 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL05Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_TEXTEL05Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Names containing Ä pass through unchanged, in the DisplayName as well as in the
            ''' property name.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property HOCD_USERÄN1 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERÄN1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERÄN1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property HOCD_USERÄN2 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERÄN2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERÄN2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property HOCD_USERÄN3 As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERÄN3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERÄN3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property HOCD_USERZU As String
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERZUColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_USERZUColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor; each property here corresponds to a column field and property in
            ''' HOCDView and must be updated together with them.
            ''' </summary>
            <DisplayName("VGRUFAR")>
            Public Property HOCD_VGRUFAR As Double
                Get
                    Return MyBase.Get(CType(DirectCast(MyBase._container, HOCDView).HOCD_VGRUFARColumn, ObroFen.Data.Generic.ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    MyBase.Set(CType(DirectCast(MyBase._container, HOCDView).HOCD_VGRUFARColumn, ObroFen.Data.Generic.ModelColumn(Of Double)), value)
                End Set
            End Property

        End Class

#End Region

    End Class
End Namespace

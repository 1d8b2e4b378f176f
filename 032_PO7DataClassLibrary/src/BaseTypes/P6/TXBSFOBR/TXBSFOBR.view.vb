Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.TXBSFOBR

    Partial Public Class TXBSFOBRView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Assigned only in CreateColumns. Nothing before that runs.
        ''' </summary>
        Protected _TXBSFOBR_BESCHRColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This field and the ones below follow the same pattern as the BESCHR field. Each is
        ''' written once in CreateColumns and handed out unchanged by the public property of the
        ''' same name without the leading underscore. TXBSFOBRRowView reads through those
        ''' properties.
        ''' </summary>
        Protected _TXBSFOBR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Both type arguments are DateTime, the same type as the table columns DATUMÄN1 to
        ''' DATUMÄN3 and DATUMZU that CreateColumns wraps. A mismatch between the view column type
        ''' and the table column type would have to be reconciled by every row view property that
        ''' reads it.
        ''' </summary>
        Protected _TXBSFOBR_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _TXBSFOBR_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _TXBSFOBR_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _TXBSFOBR_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' The four FREMDSPRTXTEL fields are String columns numbered 01 to 04. Each wraps the table
        ''' column with the matching suffix. Swapping two suffixes here or in CreateColumns would
        ''' show one column's text under another column's name without any error.
        ''' </summary>
        Protected _TXBSFOBR_FREMDSPRTXTEL01Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_FREMDSPRTXTEL02Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_FREMDSPRTXTEL03Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_FREMDSPRTXTEL04Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_INLSPRTXTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' KENERGO and KENGRBS are the two Integer columns of the view. The table has a third
        ''' Integer column, KENHTMLBS, that gets no field here.
        ''' </summary>
        Protected _TXBSFOBR_KENERGOColumn As ModelColumn(Of Integer, Integer)
        Protected _TXBSFOBR_KENGRBSColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Wraps the table's primary key column. Writing through this column changes the key that
        ''' the lazy child lookups in TXBSFOBRRow search REFPKEY for.
        ''' </summary>
        Protected _TXBSFOBR_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' USERÄN1 to USERÄN3 and USERZU are String columns wrapping the table columns of the same
        ''' names. Each shares its suffix with one of the DateTime fields above, but no code in this
        ''' view links the two values.
        ''' </summary>
        Protected _TXBSFOBR_USERÄN1Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_USERÄN2Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_USERÄN3Column As ModelColumn(Of String, String)
        Protected _TXBSFOBR_USERZUColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Each call builds a new TXBSFOBRTable for the document. Two views made this way do not
        ''' share a table.
        ''' </summary>
        Public Sub New(ByVal document As TXBSFOBRDocument)
            ' A fresh TXBSFOBRTable is built from the document. Its constructor also creates the
            ' three child tables and their relations, so the view receives a complete table.
            ' MyClass.New then chains to the table overload of this class.
            MyClass.New(New TXBSFOBRTable(document))
        End Sub

        ''' <summary>
        ''' Takes a table that already exists, so several views can be built over the same table
        ''' object. This constructor creates no child tables, so the table passed in must already
        ''' have been built by one of its own constructors.
        ''' </summary>
        Public Sub New(ByVal mt As TXBSFOBRTable)
            ' If this literal is changed, the string CreateColumns uses to fetch the table from
            ' _tables must change with it, or the lookup no longer matches.
            MyBase.New("TXBSFOBR", mt)
        End Sub

        ''' <summary>
        ''' View of the rows reached from parentRow through relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As TXBSFOBRRowView, ByVal relation As ModelRelation)
            ' The rows come from a relation instead of a whole table. CreateColumns still casts
            ' the "TXBSFOBR" entry of _tables to TXBSFOBRTable, so whatever table the base class
            ' registers under that name must be of this type.
            MyBase.New("TXBSFOBR", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but starting from a table row instead of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As TXBSFOBRTable.TXBSFOBRRow, ByVal relation As ModelRelation)
            ' Both relation overloads pass the same view name. CreateColumns therefore treats a
            ' view built from a row and a view built from a row view alike.
            MyBase.New("TXBSFOBR", parentRow, relation)
        End Sub

        ''' <summary>
        ''' No constructor in this class calls CreateColumns itself. It is an override of ModelView,
        ''' and the column fields above are filled only when it runs. Each step wraps one table
        ''' column in a prefixed view column, keeps it in a field and registers it in Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' "TXBSFOBR" is the name passed to the base constructors. The entry must hold a
            ' TXBSFOBRTable, or the DirectCast throws.
            Dim mt As TXBSFOBRTable = DirectCast(_tables.Value("TXBSFOBR"), TXBSFOBRTable)

            ' Each view column carries the "TXBSFOBR_" prefix and wraps the table column with the
            ' same base name. The TXBSFOBRRowView properties read through these fields.
            _TXBSFOBR_BESCHRColumn = New ModelColumn(Of String, String)("TXBSFOBR_BESCHR", mt.BESCHRColumn)
            ' Each view column is both stored in its field and added to Columns. The same object
            ' is therefore reachable through the typed property and through the base collection.
            ' Adding a column in only one of the two places would leave them out of step.
            Me.Columns.Add(_TXBSFOBR_BESCHRColumn)

            ' Like BESCHR, BEZEICHNUNG is a String column. Its view name differs from the table
            ' name only by the "TXBSFOBR_" prefix.
            _TXBSFOBR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("TXBSFOBR_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
            Me.Columns.Add(_TXBSFOBR_BEZEICHNUNGColumn)

            ' The view name carries the prefix while mt.DATUMÄN1Column keeps the bare name. That
            ' difference is why TXBSFOBRRowView puts DisplayName("DATUMÄN1") on the matching
            ' property.
            _TXBSFOBR_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("TXBSFOBR_DATUMÄN1", mt.DATUMÄN1Column)
            Me.Columns.Add(_TXBSFOBR_DATUMÄN1Column)

            ' DATUMÄN2 follows the same pattern as DATUMÄN1, with the suffix shared by the field,
            ' the view name and the table column.
            _TXBSFOBR_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("TXBSFOBR_DATUMÄN2", mt.DATUMÄN2Column)
            Me.Columns.Add(_TXBSFOBR_DATUMÄN2Column)

            ' DATUMÄN3 is the last of the three numbered date columns. DATUMZU follows with its
            ' own suffix.
            _TXBSFOBR_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("TXBSFOBR_DATUMÄN3", mt.DATUMÄN3Column)
            Me.Columns.Add(_TXBSFOBR_DATUMÄN3Column)

            ' DATUMZU is the fourth DateTime column and the last one added to this view.
            _TXBSFOBR_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("TXBSFOBR_DATUMZU", mt.DATUMZUColumn)
            Me.Columns.Add(_TXBSFOBR_DATUMZUColumn)

            ' The four FREMDSPRTXTEL columns are added in suffix order 01 to 04, after the date
            ' columns. The order of the view's Columns follows these Add calls, not the order the
            ' table's AddColumns uses.
            _TXBSFOBR_FREMDSPRTXTEL01Column = New ModelColumn(Of String, String)("TXBSFOBR_FREMDSPRTXTEL01", mt.FREMDSPRTXTEL01Column)
            Me.Columns.Add(_TXBSFOBR_FREMDSPRTXTEL01Column)

            _TXBSFOBR_FREMDSPRTXTEL02Column = New ModelColumn(Of String, String)("TXBSFOBR_FREMDSPRTXTEL02", mt.FREMDSPRTXTEL02Column)
            Me.Columns.Add(_TXBSFOBR_FREMDSPRTXTEL02Column)

            ' The third text column of the group. Its field, view name and table column all carry
            ' the suffix 03.
            _TXBSFOBR_FREMDSPRTXTEL03Column = New ModelColumn(Of String, String)("TXBSFOBR_FREMDSPRTXTEL03", mt.FREMDSPRTXTEL03Column)
            Me.Columns.Add(_TXBSFOBR_FREMDSPRTXTEL03Column)

            _TXBSFOBR_FREMDSPRTXTEL04Column = New ModelColumn(Of String, String)("TXBSFOBR_FREMDSPRTXTEL04", mt.FREMDSPRTXTEL04Column)
            Me.Columns.Add(_TXBSFOBR_FREMDSPRTXTEL04Column)

            ' INLSPRTXT comes after the FREMDSPRTXTEL group here, although the table registers it
            ' before that group.
            _TXBSFOBR_INLSPRTXTColumn = New ModelColumn(Of String, String)("TXBSFOBR_INLSPRTXT", mt.INLSPRTXTColumn)
            Me.Columns.Add(_TXBSFOBR_INLSPRTXTColumn)

            ' Integer columns are wrapped with ModelColumn(Of Integer, Integer), matching the Of
            ' Integer table columns KENERGO and KENGRBS.
            _TXBSFOBR_KENERGOColumn = New ModelColumn(Of Integer, Integer)("TXBSFOBR_KENERGO", mt.KENERGOColumn)
            Me.Columns.Add(_TXBSFOBR_KENERGOColumn)

            ' KENGRBS is the second and last Integer column of the view. KENHTMLBS, which follows
            ' it in the table, is not added.
            _TXBSFOBR_KENGRBSColumn = New ModelColumn(Of Integer, Integer)("TXBSFOBR_KENGRBS", mt.KENGRBSColumn)
            Me.Columns.Add(_TXBSFOBR_KENGRBSColumn)

            ' PKEY sits in alphabetical place between KENGRBS and USERÄN1, whereas the table
            ' registers PKEY first. Code that reads view columns by position must not assume the
            ' table's order.
            _TXBSFOBR_PKEYColumn = New ModelColumn(Of String, String)("TXBSFOBR_PKEY", mt.PKEYColumn)
            Me.Columns.Add(_TXBSFOBR_PKEYColumn)

            ' USERÄN1 to USERÄN3 and USERZU close the list. Each wraps the table column with the
            ' same suffix.
            _TXBSFOBR_USERÄN1Column = New ModelColumn(Of String, String)("TXBSFOBR_USERÄN1", mt.USERÄN1Column)
            Me.Columns.Add(_TXBSFOBR_USERÄN1Column)

            _TXBSFOBR_USERÄN2Column = New ModelColumn(Of String, String)("TXBSFOBR_USERÄN2", mt.USERÄN2Column)
            Me.Columns.Add(_TXBSFOBR_USERÄN2Column)

            _TXBSFOBR_USERÄN3Column = New ModelColumn(Of String, String)("TXBSFOBR_USERÄN3", mt.USERÄN3Column)
            Me.Columns.Add(_TXBSFOBR_USERÄN3Column)

            ' USERZU is the last column added. After this line the view holds eighteen columns,
            ' one fewer than the table, because KENHTMLBS is left out.
            _TXBSFOBR_USERZUColumn = New ModelColumn(Of String, String)("TXBSFOBR_USERZU", mt.USERZUColumn)
            Me.Columns.Add(_TXBSFOBR_USERZUColumn)

        End Sub

        ''' <summary>
        ''' Returns Nothing until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_BESCHRColumn As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_BESCHRColumn
            End Get
        End Property

        ''' <summary>
        ''' TXBSFOBRRowView.TXBSFOBR_BEZEICHNUNG reads and writes through the column returned here.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' TXBSFOBRRowView.TXBSFOBR_DATUMÄN1 reads and writes through this column as a Date value.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _TXBSFOBR_DATUMÄN1Column
            End Get
        End Property

        ''' <summary>
        ''' TXBSFOBRRowView.TXBSFOBR_DATUMÄN2 goes through this column. Like the other properties
        ''' here, it yields Nothing until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _TXBSFOBR_DATUMÄN2Column
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_DATUMÄN3.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _TXBSFOBR_DATUMÄN3Column
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_DATUMZU, the last of the four date properties.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _TXBSFOBR_DATUMZUColumn
            End Get
        End Property

        ''' <summary>
        ''' The row view property TXBSFOBR_FREMDSPRTXTEL01 reads and writes through this column.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_FREMDSPRTXTEL01Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_FREMDSPRTXTEL01Column
            End Get
        End Property

        ''' <summary>
        ''' The row view property TXBSFOBR_FREMDSPRTXTEL02 reads and writes through this column.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_FREMDSPRTXTEL02Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_FREMDSPRTXTEL02Column
            End Get
        End Property

        ''' <summary>
        ''' The row view property TXBSFOBR_FREMDSPRTXTEL03 reads and writes through this column.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_FREMDSPRTXTEL03Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_FREMDSPRTXTEL03Column
            End Get
        End Property

        ''' <summary>
        ''' The row view property TXBSFOBR_FREMDSPRTXTEL04 reads and writes through this column.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_FREMDSPRTXTEL04Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_FREMDSPRTXTEL04Column
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_INLSPRTXT.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_INLSPRTXTColumn As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_INLSPRTXTColumn
            End Get
        End Property

        ''' <summary>
        ''' Integer column used by TXBSFOBRRowView.TXBSFOBR_KENERGO.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_KENERGOColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _TXBSFOBR_KENERGOColumn
            End Get
        End Property

        ''' <summary>
        ''' Integer column used by TXBSFOBRRowView.TXBSFOBR_KENGRBS.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_KENGRBSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _TXBSFOBR_KENGRBSColumn
            End Get
        End Property

        ''' <summary>
        ''' Key column of the view. TXBSFOBRRowView.TXBSFOBR_PKEY writes through it, which changes
        ''' the value the child lookups in TXBSFOBRRow match on.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_USERÄN1.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_USERÄN1Column
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_USERÄN2.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_USERÄN2Column
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_USERÄN3.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_USERÄN3Column
            End Get
        End Property

        ''' <summary>
        ''' Backs TXBSFOBRRowView.TXBSFOBR_USERZU, the last column property of the view.
        ''' </summary>
        Public ReadOnly Property TXBSFOBR_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _TXBSFOBR_USERZUColumn
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a TXBSFOBRRow. Any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The new row view gets this view as its container. That container is what lets every
            ' TXBSFOBRRowView property cast _container to TXBSFOBRView and reach the column fields
            ' above.
            Return New TXBSFOBRRowView(Me, DirectCast(innerRow, TXBSFOBRTable.TXBSFOBRRow))
        End Function

        ''' <summary>
        ''' Must name the class that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(TXBSFOBRRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of form-letter text blocks. PKEY is the value that REFPKEY in BV_GRBSBER,
        ''' USERDATAENIDBER and USERDATZUIDBER is related to.
        ''' </summary>
        Public Class TXBSFOBRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key and the parent side of all three relations created in New.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' DateTime column. The view wraps it as TXBSFOBR_DATUMÄN1, and TXBSFOBRRow exposes it
            ''' as DATUMÄN1.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As New ModelColumn(Of DateTime)("DATUMÄN1")
            ''' <summary>
            ''' From here the columns come in pairs: each DATUM column is declared just before the
            ''' USER column with the same suffix. AddColumns registers them in this same order.
            ''' </summary>
            Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1")
            Public ReadOnly DATUMÄN2Column As New ModelColumn(Of DateTime)("DATUMÄN2")
            Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2")
            Public ReadOnly DATUMÄN3Column As New ModelColumn(Of DateTime)("DATUMÄN3")
            Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3")
            ''' <summary>
            ''' DATUMZU and USERZU form the fourth pair, after the three numbered ones.
            ''' </summary>
            Public ReadOnly DATUMZUColumn As New ModelColumn(Of DateTime)("DATUMZU")
            Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU")
            ''' <summary>
            ''' BEZEICHNUNG and BESCHR are plain String columns. Each has a view column and a
            ''' TXBSFOBRRow property.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
            Public ReadOnly BESCHRColumn As New ModelColumn(Of String)("BESCHR")
            ''' <summary>
            ''' KENERGO, KENGRBS and KENHTMLBS are the table's three Integer columns. Only the first
            ''' two also get view columns.
            ''' </summary>
            Public ReadOnly KENERGOColumn As New ModelColumn(Of Integer)("KENERGO")
            Public ReadOnly KENGRBSColumn As New ModelColumn(Of Integer)("KENGRBS")
            ''' <summary>
            ''' INLSPRTXT and the four FREMDSPRTXTEL columns are String columns. All five have view
            ''' columns and TXBSFOBRRow properties.
            ''' </summary>
            Public ReadOnly INLSPRTXTColumn As New ModelColumn(Of String)("INLSPRTXT")
            Public ReadOnly FREMDSPRTXTEL01Column As New ModelColumn(Of String)("FREMDSPRTXTEL01")
            Public ReadOnly FREMDSPRTXTEL02Column As New ModelColumn(Of String)("FREMDSPRTXTEL02")
            Public ReadOnly FREMDSPRTXTEL03Column As New ModelColumn(Of String)("FREMDSPRTXTEL03")
            Public ReadOnly FREMDSPRTXTEL04Column As New ModelColumn(Of String)("FREMDSPRTXTEL04")
            ''' <summary>
            ''' KENHTMLBS is reachable through TXBSFOBRRow only. TXBSFOBRView.CreateColumns adds no
            ''' view column for it.
            ''' </summary>
            Public ReadOnly KENHTMLBSColumn As New ModelColumn(Of Integer)("KENHTMLBS")

            ''' <summary>
            ''' Used only by Clone. It adds the columns but creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                ' Only the name "TXBSFOBR" is passed. Unlike the public constructor, no document
                ' is handed to the base class.
                MyBase.New("TXBSFOBR")
                ' Columns are added here too, so a cloned table starts with the same nineteen
                ' columns, in the same order, as a table built from a document.
                AddColumns()
                ' In both constructors InitClass comes after AddColumns, so it sees every column
                ' already registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. Columns come first, then the child tables, then the relations.
            ''' CreateRelation looks up "PKEY" in this table and "REFPKEY" in each child table by
            ''' name, so both must exist when it runs. InitClass runs last, on the finished schema.
            ''' </summary>
            Public Sub New(ByVal document As TXBSFOBRDocument)
                ' The document goes only to the base class. No field in this class keeps a
                ' reference to it.
                MyBase.New("TXBSFOBR", document)
                AddColumns()
                ' The child tables must exist before the three CreateRelation calls below, which
                ' reach them through Me.Column(tableName, "REFPKEY").
                CreateChildTables()
                ' Each relation links this table's PKEY to a child's REFPKEY. The same pairing is
                ' used by the lazy row getters in TXBSFOBRRow.
                CreateRelation("TXBSFOBR_BV_GRBSBER", Me.Columns.Column("PKEY"), Me.Column("BV_GRBSBER", "REFPKEY"), True)
                ' This relation and the next differ from the BV_GRBSBER one only in their name and
                ' child table. All three start from the same PKEY column object.
                CreateRelation("TXBSFOBR_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("TXBSFOBR_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from the protected constructor, so the new table has no child tables or
            ''' relations until InitClone has run.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new table is built without a document. InitClone receives it, and Clone
                ' returns whatever InitClone returns.
                Return InitClone(New TXBSFOBRTable())
            End Function

            ''' <summary>
            ''' Registers the ReadOnly column fields, so that Columns.Column("PKEY") in New and the
            ''' typed row properties refer to the same column objects.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is registered first, ahead of every data column. The typed fields and
                ' Columns.Column("PKEY") refer to this same object.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(DATUMÄN1Column)
                Me.Columns.Add(USERÄN1Column)
                Me.Columns.Add(DATUMÄN2Column)
                Me.Columns.Add(USERÄN2Column)
                Me.Columns.Add(DATUMÄN3Column)
                Me.Columns.Add(USERÄN3Column)
                Me.Columns.Add(DATUMZUColumn)
                Me.Columns.Add(USERZUColumn)
                ' BEZEICHNUNG and BESCHR follow the four DATUM and USER pairs.
                Me.Columns.Add(BEZEICHNUNGColumn)
                Me.Columns.Add(BESCHRColumn)
                Me.Columns.Add(KENERGOColumn)
                Me.Columns.Add(KENGRBSColumn)
                ' INLSPRTXT is registered before the FREMDSPRTXTEL group, the reverse of the
                ' view's order.
                Me.Columns.Add(INLSPRTXTColumn)
                Me.Columns.Add(FREMDSPRTXTEL01Column)
                Me.Columns.Add(FREMDSPRTXTEL02Column)
                Me.Columns.Add(FREMDSPRTXTEL03Column)
                Me.Columns.Add(FREMDSPRTXTEL04Column)
                ' Registered last. Rows still store and return it through TXBSFOBRRow.KENHTMLBS.
                Me.Columns.Add(KENHTMLBSColumn)

            End Sub

            ''' <summary>
            ''' The tables are not stored in fields. Each constructor receives this table as its
            ''' parent, and New then finds them by name. An override must still create BV_GRBSBER,
            ''' USERDATAENIDBER and USERDATZUIDBER, because the relations in New expect all three.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' BV_GRBSBERTable's own constructor in turn builds its five child tables. This
                ' single line therefore creates six tables in total.
                Dim _BV_GRBSBERTable As New BV_GRBSBERTable(Me)
                ' USERDATAENIDBERTable and USERDATZUIDBERTable create no child tables of their
                ' own. Their constructors only add columns and call InitClass.
                Dim _USERDATAENIDBERTable As New USERDATAENIDBERTable(Me)
                Dim _USERDATZUIDBERTable As New USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Returns a view over this table. The parentRelation and parentRow arguments are
                ' not passed on.
                Return New TXBSFOBRView(Me)
            End Function

            ''' <summary>
            ''' result is typed as ModelRow, so the key is set through Item with PrimaryKeyColumn,
            ''' not through the typed PKEY property of TXBSFOBRRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Top-level rows start with initialPrimaryKeyValue as their key. The child tables
                ' in this file use RowIdentifier instead.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                ' The same row object comes back. NewRow passes it on to its caller unchanged.
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row must be a TXBSFOBRRow. Its properties DirectCast _container to
                ' TXBSFOBRTable, and TXBSFOBRView.NewRow casts to this type.
                Return InitRow(New TXBSFOBRRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(TXBSFOBRRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' This table reports ChildOfEntity. Every other table in this file reports
                    ' ChildOfModule.
                    Return enumTableKind.ChildOfEntity
                End Get
            End Property

            ''' <summary>
            ''' Typed row of TXBSFOBRTable. Besides the plain columns, it exposes the creator and
            ''' last-editor lookups, which live in the USERDATZUIDBER and USERDATAENIDBER child
            ''' tables.
            ''' </summary>
            Public Class TXBSFOBRRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row keeps table as its container. Every typed property below depends on that
                ''' container being a TXBSFOBRTable.
                ''' </summary>
                Public Sub New(ByVal table As TXBSFOBRTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' Every property here casts _container to TXBSFOBRTable. A TXBSFOBRRow
                        ' held by any other container throws InvalidCastException.
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' [Get] and [Set] are bracketed because Get and Set are Visual Basic
                        ' keywords. Setting PKEY changes the value that the lazy child getters
                        ' match REFPKEY against the next time they run.
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The properties from here to KENHTMLBS follow the PKEY pattern. The getter reads
                ''' and the setter writes one column field of the container table, with the type
                ''' argument of [Get] and [Set] matching that column's type.
                ''' </summary>
                Public Property [DATUMÄN1]() As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property [USERÄN1]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property [DATUMÄN2]() As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property [USERÄN2]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property [DATUMÄN3]() As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property [USERÄN3]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMZU is read and written as DateTime, like the three DATUMÄN properties.
                ''' </summary>
                Public Property [DATUMZU]() As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMZUColumn)
                    End Get
                    Set(ByVal value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TXBSFOBRTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property [USERZU]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).USERZUColumn, value)
                    End Set
                End Property

                Public Property [BEZEICHNUNG]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property [BESCHR]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).BESCHRColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).BESCHRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer properties KENERGO, KENGRBS and KENHTMLBS use [Get](Of Integer),
                ''' matching their ModelColumn(Of Integer) fields.
                ''' </summary>
                Public Property [KENERGO]() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, TXBSFOBRTable).KENERGOColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, TXBSFOBRTable).KENERGOColumn, value)
                    End Set
                End Property

                Public Property [KENGRBS]() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, TXBSFOBRTable).KENGRBSColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, TXBSFOBRTable).KENGRBSColumn, value)
                    End Set
                End Property

                Public Property [INLSPRTXT]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).INLSPRTXTColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).INLSPRTXTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The four FREMDSPRTXTEL properties differ only in the column field they pass.
                ''' </summary>
                Public Property [FREMDSPRTXTEL01]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL01Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL01Column, value)
                    End Set
                End Property

                Public Property [FREMDSPRTXTEL02]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL02Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL02Column, value)
                    End Set
                End Property

                Public Property [FREMDSPRTXTEL03]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL03Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL03Column, value)
                    End Set
                End Property

                Public Property [FREMDSPRTXTEL04]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL04Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TXBSFOBRTable).FREMDSPRTXTEL04Column, value)
                    End Set
                End Property

                Public Property [KENHTMLBS]() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, TXBSFOBRTable).KENHTMLBSColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, TXBSFOBRTable).KENHTMLBSColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Lookup and creation both target the USERDATAENIDBER child table. The typed row
                ''' returned here is what LastModifiedBy and LastModifiedBy_DESC read and write.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Reading this property changes data. If no USERDATAENIDBER row has
                        ' REFPKEY equal to this PKEY, one is created and added to the child table.
                        ' So even reading LastModifiedBy or LastModifiedBy_DESC can add a row.
                        Dim _table As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' The child row is found by value through the REFPKEY index. If PKEY
                        ' changes later, a row made under the old key is no longer found, and the
                        ' next read creates another one.
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        ' If several rows carry this REFPKEY, only the first one in the index is
                        ' returned. The others are never read or written here.
                        If collection.Count <> 0 Then
                            ' The cast assumes the index holds USERDATAENIDBERRow objects. Rows
                            ' made through this table's NewRow satisfy that.
                            Return DirectCast(collection(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                        ' NewRow has already given the row a key through InitRow (RowIdentifier).
                        ' The next line replaces it.
                        Dim _row As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(_table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' The "N" format gives 32 hex digits with no hyphens or braces. Every
                        ' lazily created child row gets a fresh one.
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        ' The row gets REFPKEY before AddRow, so it enters the table already
                        ' carrying the key the lookup above searches for.
                        _row.REFPKEY = PKEY
                        ' For example, take a parent with PKEY K1 and no matching child. The first
                        ' read adds a row with a new 32-digit PKEY and REFPKEY K1. A second read
                        ' finds that row through Rows(K1) and returns it without adding another.
                        _table.AddRow(_row)
                        ' The caller gets the row just added, so a setter can write VALUEDB on it
                        ' straight away.
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the USERDATAENIDBER row. The first get or set creates that
                ''' row if it is missing.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        ' Returns VALUEDB of the row found or created by USERDATAENIDBER_Row. A
                        ' freshly created row has had nothing written to VALUEDB by this code.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is fetched before the comparison. So even a set that ends up
                        ' changing nothing can add a child row.
                        Dim _row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' The row is written only when the stored VALUEDB differs from the new
                        ' value. Assigning the same value leaves the row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            ' For example, if VALUEDB holds U1 and value is U2, both VALUEDB and
                            ' VALUE become U2. Setting U2 again leaves both unchanged.
                            _row.VALUEDB = value
                            ' VALUE receives the same raw value, so LastModifiedBy_DESC returns it
                            ' until VALUE is set by other code.
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Read-only display text. Like LastModifiedBy, the first read creates the
                ''' USERDATAENIDBER row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        ' Reads VALUE, not VALUEDB. The two hold different text only after code
                        ' outside this setter has written VALUE.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same pattern as USERDATAENIDBER_Row, but for the USERDATZUIDBER table that backs
                ''' Author and Author_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same side effect as USERDATAENIDBER_Row. Reading Author or Author_DESC
                        ' adds a USERDATZUIDBER row when none matches this PKEY.
                        Dim _table As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' Inside TXBSFOBRRow the bare name PKEY is this parent row's key. The
                        ' child's own key is reached as _row.PKEY a few lines below.
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        ' Only the first matching row is used. Further rows with the same REFPKEY
                        ' are ignored.
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                        Dim _row As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(_table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' The fresh 32-digit GUID string replaces the RowIdentifier key that
                        ' InitRow set.
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is copied from the parent, so the index lookup above finds this
                        ' row on the next read.
                        _row.REFPKEY = PKEY
                        ' AddRow comes after both keys are set. The row therefore enters the table
                        ' only with its GUID key and the parent's PKEY as REFPKEY, never with the
                        ' RowIdentifier key.
                        _table.AddRow(_row)
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the USERDATZUIDBER row. The first get or set creates that
                ''' row if it is missing.
                ''' </summary>
                Public Property Author() As String
                    Get
                        ' Author reads VALUEDB of the USERDATZUIDBER row, while Author_DESC reads
                        ' VALUE of that same row.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' As in LastModifiedBy, the row is obtained first. Setting Author can
                        ' therefore add the child row even when the value turns out to be
                        ' unchanged.
                        Dim _row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' The row is written only when the stored VALUEDB differs from the new
                        ' value.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            _row.VALUEDB = value
                            ' VALUE is set to the raw value too, so Author_DESC equals Author
                            ' until VALUE is changed by other code.
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Read-only display text. The first read creates the USERDATZUIDBER row if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of TXBSFOBRTable through REFPKEY. Each row in turn is the parent of one row per
        ''' attribute in GRBSVIDBER, GRBSCASUSBER, GRBSNUMERUSBER, GRBSGENUSBER and GRBSTEXTBER.
        ''' </summary>
        Public Class BV_GRBSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' BV_GRBSBER holds only PKEY, REFPKEY pointing at the TXBSFOBR row, and an Integer
            ''' IDX. Its attribute values live in the five child tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child side of the TXBSFOBR_BV_GRBSBER relation that TXBSFOBRTable.New
            ''' creates.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' No code in this document reads or writes IDX apart from the row's own IDX property.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' Used by Clone. Columns only, with no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                ' Clone path: only the name is passed, with no parent table.
                MyBase.New("BV_GRBSBER")
                ' The three columns are registered, but none of the five child tables is created
                ' on this path.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same order as in TXBSFOBRTable: columns, then the five child tables, then the
            ''' relations that look them up by name, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As TXBSFOBRTable)
                ' TXBSFOBRTable.CreateChildTables is the only code in this document that calls
                ' this constructor. It passes itself as parentTable.
                MyBase.New("BV_GRBSBER", parentTable)
                ' AddColumns has to come before the relations below, which fetch PKEY from
                ' Me.Columns by name.
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to REFPKEY in each of the five child tables. The lazy
                ' getters in BV_GRBSBERRow search those children by that REFPKEY.
                CreateRelation("BV_GRBSBER_GRBSVIDBER", Me.Columns.Column("PKEY"), Me.Column("GRBSVIDBER", "REFPKEY"), True)
                CreateRelation("BV_GRBSBER_GRBSCASUSBER", Me.Columns.Column("PKEY"), Me.Column("GRBSCASUSBER", "REFPKEY"), True)
                CreateRelation("BV_GRBSBER_GRBSNUMERUSBER", Me.Columns.Column("PKEY"), Me.Column("GRBSNUMERUSBER", "REFPKEY"), True)
                CreateRelation("BV_GRBSBER_GRBSGENUSBER", Me.Columns.Column("PKEY"), Me.Column("GRBSGENUSBER", "REFPKEY"), True)
                ' GRBSTEXTBER closes the list. It is the only one of the five child tables, apart
                ' from GRBSVIDBER, without VALUE1 to VALUE5.
                CreateRelation("BV_GRBSBER_GRBSTEXTBER", Me.Columns.Column("PKEY"), Me.Column("GRBSTEXTBER", "REFPKEY"), True)
                ' InitClass runs after the columns, the child tables and the relations are all in
                ' place.
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table that has columns only. The protected constructor does
                ' not create the five child tables.
                Return InitClone(New BV_GRBSBERTable())
            End Function

            Protected Sub AddColumns()
                ' Three columns in the order key, reference, index. The five child tables start
                ' their own column lists the same way.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)

            End Sub

            ''' <summary>
            ''' The five tables are kept only through their parent link. The relations in New find
            ''' them by name, so all five must be created here.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each of these five constructors takes a BV_GRBSBERTable. Their public
                ' constructors therefore let them be created only under this table type.
                Dim _GRBSVIDBERTable As New GRBSVIDBERTable(Me)
                Dim _GRBSCASUSBERTable As New GRBSCASUSBERTable(Me)
                Dim _GRBSNUMERUSBERTable As New GRBSNUMERUSBERTable(Me)
                Dim _GRBSGENUSBERTable As New GRBSGENUSBERTable(Me)
                ' None of these five tables creates child tables of its own. The nesting ends one
                ' level below BV_GRBSBER.
                Dim _GRBSTEXTBERTable As New GRBSTEXTBERTable(Me)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New rows are keyed by RowIdentifier. Rows created through the lazy getters in
                ' the parent row then get a GUID string as PKEY.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                ' The same row object comes back, now keyed by its RowIdentifier.
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is built with this table as its container and keyed by InitRow before
                ' the caller sees it.
                Return InitRow(New BV_GRBSBERTable.BV_GRBSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the same class that NewRow builds, BV_GRBSBERRow.
                    Return GetType(BV_GRBSBERTable.BV_GRBSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Reported as ChildOfModule, like each of the child tables below.
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BV_GRBSBERTable. Each attribute pair (value plus _DESC) reads through a
            ''' child row that is created on first access.
            ''' </summary>
            Public Class BV_GRBSBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The container passed in must be a BV_GRBSBERTable for the typed properties below
                ''' to work.
                ''' </summary>
                Public Sub New(ByVal table As BV_GRBSBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' Each typed property of this row casts _container to BV_GRBSBERTable. A
                        ' BV_GRBSBERRow held by any other container throws InvalidCastException on
                        ' first access.
                        Return [Get](Of String)(DirectCast(_container, BV_GRBSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Changing this key means the lazy getters below no longer find child rows
                        ' created under the old value. The next read then creates new ones.
                        [Set](Of String)(DirectCast(_container, BV_GRBSBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY links this row to its TXBSFOBR row. Nothing in this class
                        ' assigns it.
                        Return [Get](Of String)(DirectCast(_container, BV_GRBSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, BV_GRBSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' IDX is exposed for reading and writing, but no code in this document
                        ' uses it.
                        Return [Get](Of Integer)(DirectCast(_container, BV_GRBSBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, BV_GRBSBERTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup-or-create pattern as the TXBSFOBRRow getters, one level down. The
                ''' key searched for is this BV_GRBSBER row's PKEY.
                ''' </summary>
                Public ReadOnly Property GRBSVIDBER_Row() As GRBSVIDBERTable.GRBSVIDBERRow
                    Get
                        ' Reading GRBSV or GRBSV_DESC creates and adds a GRBSVIDBER row when none
                        ' has REFPKEY equal to this row's PKEY.
                        Dim _table As GRBSVIDBERTable = DirectCast(GetSafeChildTableProperties("GRBSVIDBER"), GRBSVIDBERTable)
                        ' For example, for a BV_GRBSBER row keyed R7, Rows(R7) yields the
                        ' GRBSVIDBER rows whose REFPKEY is R7. If there are none, one is created
                        ' below.
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            ' Only element 0 is used. Further rows with the same REFPKEY are left
                            ' as they are.
                            Return DirectCast(collection(0), GRBSVIDBERTable.GRBSVIDBERRow)
                        End If
                        ' _table.NewRow yields a GRBSVIDBERRow keyed by RowIdentifier. The next
                        ' line overwrites that key.
                        Dim _row As GRBSVIDBERTable.GRBSVIDBERRow = DirectCast(_table.NewRow(), GRBSVIDBERTable.GRBSVIDBERRow)
                        ' A new GUID in "N" format replaces the RowIdentifier key.
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        ' Setting REFPKEY to this row's PKEY is what lets the lookup above find
                        ' the child next time.
                        _row.REFPKEY = PKEY
                        ' Only after AddRow is the row visible to later lookups through the
                        ' REFPKEY index.
                        _table.AddRow(_row)
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the GRBSVIDBER row. Getting or setting it creates that row
                ''' if it is missing.
                ''' </summary>
                Public Property GRBSV() As String
                    Get
                        ' Returns VALUEDB of the GRBSVIDBER row. A first read adds that row if it
                        ' is missing.
                        Return GRBSVIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Fetching the row first means that even setting GRBSV to an unchanged
                        ' value can create the GRBSVIDBER row.
                        Dim _row As GRBSVIDBERTable.GRBSVIDBERRow = GRBSVIDBER_Row
                        ' The row is written only when the stored VALUEDB differs from the new
                        ' value. GRBSVIDBER has no VALUE1 to VALUE5, so nothing else is reset.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            _row.VALUEDB = value
                            ' VALUE mirrors VALUEDB here, so GRBSV_DESC shows the raw value until
                            ' VALUE is set elsewhere.
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the GRBSVIDBER row, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property GRBSV_DESC() As String
                    Get
                        Return GRBSVIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the GRBSCASUSBER child, keyed on this row's PKEY.
                ''' </summary>
                Public ReadOnly Property GRBSCASUSBER_Row() As GRBSCASUSBERTable.GRBSCASUSBERRow
                    Get
                        ' Reading GRBSCASUS or GRBSCASUS_DESC creates and adds a GRBSCASUSBER row
                        ' when none matches this PKEY.
                        Dim _table As GRBSCASUSBERTable = DirectCast(GetSafeChildTableProperties("GRBSCASUSBER"), GRBSCASUSBERTable)
                        ' Rows(PKEY) returns every GRBSCASUSBER row whose REFPKEY equals this
                        ' row's key.
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), GRBSCASUSBERTable.GRBSCASUSBERRow)
                        End If
                        ' A row made here has not had VALUE1 to VALUE5 written. Those values
                        ' change only through the GRBSCASUS setter or other code.
                        Dim _row As GRBSCASUSBERTable.GRBSCASUSBERRow = DirectCast(_table.NewRow(), GRBSCASUSBERTable.GRBSCASUSBERRow)
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        _row.REFPKEY = PKEY
                        ' Added after PKEY and REFPKEY are set, as in the other lazy getters.
                        _table.AddRow(_row)
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the GRBSCASUSBER row. Changing it also clears that row's
                ''' VALUE1 to VALUE5.
                ''' </summary>
                Public Property GRBSCASUS() As String
                    Get
                        ' GRBSCASUS returns VALUEDB, while GRBSCASUS_DESC returns VALUE of the
                        ' same row.
                        Return GRBSCASUSBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is obtained before the comparison. A first-time set therefore
                        ' adds the row even if the comparison then finds nothing to change.
                        Dim _row As GRBSCASUSBERTable.GRBSCASUSBERRow = GRBSCASUSBER_Row
                        ' For example, if VALUEDB holds A and value is B, VALUEDB and VALUE become
                        ' B, VALUE1 to VALUE3 and VALUE5 become Nothing, and VALUE4 becomes 0.
                        ' Setting B again writes nothing.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            _row.VALUEDB = value
                            ' VALUE mirrors VALUEDB, so GRBSCASUS_DESC equals GRBSCASUS right
                            ' after this setter.
                            _row.VALUE = value
                            ' A changed case value resets VALUE1 to VALUE5, with VALUE4 going back
                            ' to 0. Values filled in for the previous case are therefore not kept
                            ' alongside the new one. An unchanged value leaves them as they are.
                            _row.VALUE1 = Nothing
                            _row.VALUE2 = Nothing
                            _row.VALUE3 = Nothing
                            ' In Visual Basic, assigning Nothing to a Double would also give 0.
                            ' Writing 0 states the reset value outright.
                            _row.VALUE4 = 0
                            _row.VALUE5 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the GRBSCASUSBER row, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property GRBSCASUS_DESC() As String
                    Get
                        Return GRBSCASUSBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the GRBSNUMERUSBER child. Reading GRBSNUMERUS,
                ''' GRBSNUMERUS_DESC or calling the setter all go through here.
                ''' </summary>
                Public ReadOnly Property GRBSNUMERUSBER_Row() As GRBSNUMERUSBERTable.GRBSNUMERUSBERRow
                    Get
                        ' Reading GRBSNUMERUS or GRBSNUMERUS_DESC creates and adds a
                        ' GRBSNUMERUSBER row when none matches this PKEY.
                        Dim _table As GRBSNUMERUSBERTable = DirectCast(GetSafeChildTableProperties("GRBSNUMERUSBER"), GRBSNUMERUSBERTable)
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            ' The first indexed match is returned. Any other rows with the same
                            ' REFPKEY stay unused.
                            Return DirectCast(collection(0), GRBSNUMERUSBERTable.GRBSNUMERUSBERRow)
                        End If
                        Dim _row As GRBSNUMERUSBERTable.GRBSNUMERUSBERRow = DirectCast(_table.NewRow(), GRBSNUMERUSBERTable.GRBSNUMERUSBERRow)
                        ' The new child gets its own GUID key, independent of the parent's key.
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        _row.REFPKEY = PKEY
                        ' Until this AddRow, the lookup above would not see the new row.
                        _table.AddRow(_row)
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the GRBSNUMERUSBER row. Changing it also clears that row's
                ''' VALUE1 to VALUE5.
                ''' </summary>
                Public Property GRBSNUMERUS() As String
                    Get
                        ' Returns VALUEDB of the GRBSNUMERUSBER row, creating the row first when
                        ' none matches.
                        Return GRBSNUMERUSBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' As with GRBSCASUS, the row is fetched before comparing. A set can
                        ' therefore add the row even when nothing else changes.
                        Dim _row As GRBSNUMERUSBERTable.GRBSNUMERUSBERRow = GRBSNUMERUSBER_Row
                        ' For example, if VALUEDB holds 1 and value is 2, VALUEDB and VALUE become
                        ' 2, and VALUE1 to VALUE5 are cleared, with VALUE4 set to 0.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            _row.VALUEDB = value
                            ' VALUE takes the same raw value before the clears run, so
                            ' GRBSNUMERUS_DESC equals GRBSNUMERUS right after a change.
                            _row.VALUE = value
                            ' A changed number value resets VALUE1 to VALUE5, with VALUE4 going
                            ' back to 0. Assigning the value already stored keeps them.
                            _row.VALUE1 = Nothing
                            _row.VALUE2 = Nothing
                            _row.VALUE3 = Nothing
                            _row.VALUE4 = 0
                            _row.VALUE5 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the GRBSNUMERUSBER row, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property GRBSNUMERUS_DESC() As String
                    Get
                        Return GRBSNUMERUSBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the GRBSGENUSBER child, keyed on this row's PKEY.
                ''' </summary>
                Public ReadOnly Property GRBSGENUSBER_Row() As GRBSGENUSBERTable.GRBSGENUSBERRow
                    Get
                        ' Reading GRBSGENUS or GRBSGENUS_DESC creates and adds a GRBSGENUSBER row
                        ' when none matches this PKEY.
                        Dim _table As GRBSGENUSBERTable = DirectCast(GetSafeChildTableProperties("GRBSGENUSBER"), GRBSGENUSBERTable)
                        ' The REFPKEY index of GRBSGENUSBER returns every row whose REFPKEY
                        ' matches this PKEY.
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            ' Only the first match is used.
                            Return DirectCast(collection(0), GRBSGENUSBERTable.GRBSGENUSBERRow)
                        End If
                        Dim _row As GRBSGENUSBERTable.GRBSGENUSBERRow = DirectCast(_table.NewRow(), GRBSGENUSBERTable.GRBSGENUSBERRow)
                        ' The new row's key is a fresh 32-digit GUID string, replacing the
                        ' RowIdentifier key set by InitRow.
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        _row.REFPKEY = PKEY
                        ' The row joins the table only after both keys are in place.
                        _table.AddRow(_row)
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the GRBSGENUSBER row. Changing it also clears that row's
                ''' VALUE1 to VALUE5.
                ''' </summary>
                Public Property GRBSGENUS() As String
                    Get
                        ' Returns VALUEDB of the GRBSGENUSBER row, creating the row first when
                        ' none matches.
                        Return GRBSGENUSBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Fetching the row first means a set can add it even when the comparison
                        ' then reports no change.
                        Dim _row As GRBSGENUSBERTable.GRBSGENUSBERRow = GRBSGENUSBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            ' VALUEDB is written first, then VALUE with the same value, then the
                            ' five VALUEn columns are reset.
                            _row.VALUEDB = value
                            _row.VALUE = value
                            ' A changed gender value resets VALUE1 to VALUE5, with VALUE4 going
                            ' back to 0. Assigning the value already stored keeps them.
                            _row.VALUE1 = Nothing
                            _row.VALUE2 = Nothing
                            _row.VALUE3 = Nothing
                            ' As in the other resets, VALUE4 is a Double and is set to 0.
                            _row.VALUE4 = 0
                            _row.VALUE5 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the GRBSGENUSBER row, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property GRBSGENUS_DESC() As String
                    Get
                        Return GRBSGENUSBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the GRBSTEXTBER child. It is the last of the five getters
                ''' on this row.
                ''' </summary>
                Public ReadOnly Property GRBSTEXTBER_Row() As GRBSTEXTBERTable.GRBSTEXTBERRow
                    Get
                        ' Reading GRBSTEXT or GRBSTEXT_DESC creates and adds a GRBSTEXTBER row
                        ' when none matches this PKEY.
                        Dim _table As GRBSTEXTBERTable = DirectCast(GetSafeChildTableProperties("GRBSTEXTBER"), GRBSTEXTBERTable)
                        ' Rows(PKEY) on the REFPKEY index lists the GRBSTEXTBER rows belonging to
                        ' this BV_GRBSBER row.
                        Dim collection As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            ' Only element 0 is used.
                            Return DirectCast(collection(0), GRBSTEXTBERTable.GRBSTEXTBERRow)
                        End If
                        Dim _row As GRBSTEXTBERTable.GRBSTEXTBERRow = DirectCast(_table.NewRow(), GRBSTEXTBERTable.GRBSTEXTBERRow)
                        ' A new GUID string replaces the RowIdentifier key.
                        _row.PKEY = Guid.NewGuid().ToString("N")
                        _row.REFPKEY = PKEY
                        ' Added last, after both keys are set, like in the other four getters.
                        _table.AddRow(_row)
                        Return _row
                    End Get
                End Property

                ''' <summary>
                ''' Stored as VALUEDB of the GRBSTEXTBER row. Getting or setting it creates that row
                ''' if it is missing.
                ''' </summary>
                Public Property GRBSTEXT() As String
                    Get
                        ' Returns VALUEDB of the GRBSTEXTBER row.
                        Return GRBSTEXTBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is obtained before comparing, so the set can add it.
                        Dim _row As GRBSTEXTBERTable.GRBSTEXTBERRow = GRBSTEXTBER_Row
                        ' The row is written only when VALUEDB differs. GRBSTEXTBER has no VALUE1
                        ' to VALUE5, so only VALUEDB and VALUE change.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_row.VALUEDB, value) Then
                            _row.VALUEDB = value
                            ' VALUE mirrors VALUEDB, so GRBSTEXT_DESC equals GRBSTEXT right after
                            ' a change.
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the GRBSTEXTBER row, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property GRBSTEXT_DESC() As String
                    Get
                        Return GRBSTEXTBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of BV_GRBSBERTable through REFPKEY. The GRBSV property writes VALUEDB and VALUE
        ''' here, and GRBSV_DESC reads VALUE.
        ''' </summary>
        Public Class GRBSVIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Eight columns: the keys, IDX and the VALUE group. Only PKEY, REFPKEY, VALUE and
            ''' VALUEDB are written by code in this document outside the row's own properties.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the BV_GRBSBER_GRBSVIDBER relation and the column
            ''' BV_GRBSBERRow.GRBSVIDBER_Row searches through IndexContainer.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are registered and exposed on the row,
            ''' but no code here reads or writes them beyond their own properties.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is the column GRBSV reads and compares against. GRBSV_DESC reads VALUE
            ''' instead.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBSVIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' BV_GRBSBERTable.CreateChildTables is the only caller in this document. The table has
            ''' no children, so AddColumns and InitClass are all it needs.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_GRBSBERTable)
                MyBase.New("GRBSVIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The parentless table built by the protected constructor is what InitClone
                ' receives.
                Return InitClone(New GRBSVIDBERTable())
            End Function

            Protected Sub AddColumns()
                ' Registration order is keys, IDX, then the VALUE group with VALUEDB last.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key starts as RowIdentifier. GRBSVIDBER_Row replaces it with a GUID string
                ' right after NewRow.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is built with this table as its container, which the row's property
                ' casts rely on.
                Return InitRow(New GRBSVIDBERTable.GRBSVIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBSVIDBERTable.GRBSVIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one GRBSVIDBER row. Each property casts _container to
            ''' GRBSVIDBERTable.
            ''' </summary>
            Public Class GRBSVIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRBSVIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' When the row is created lazily, GRBSVIDBER_Row overwrites PKEY with a GUID
                ''' string.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning BV_GRBSBER row. It is set by GRBSVIDBER_Row
                ''' before the row is added.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRBSVIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRBSVIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what GRBSV_DESC returns. The GRBSV setter copies the new VALUEDB into
                ''' it.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value GRBSV compares against before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSVIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of TXBSFOBRTable through REFPKEY. It backs LastModifiedBy (VALUEDB) and
        ''' LastModifiedBy_DESC (VALUE). The ID columns are not touched by those properties.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen columns: the keys, IDX, a group of five ID columns and a group of five
            ''' VALUE columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the TXBSFOBR_USERDATAENIDBER relation and the column
            ''' TXBSFOBRRow.USERDATAENIDBER_Row searches.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' The five ID columns parallel the five VALUE columns suffix by suffix. They are
            ''' exposed on the row only as plain properties.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            ''' <summary>
            ''' VALUE feeds LastModifiedBy_DESC. The LastModifiedBy setter writes it together with
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is what LastModifiedBy returns and compares against.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' TXBSFOBRTable.CreateChildTables is the only caller in this document. It passes
            ''' itself as parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As TXBSFOBRTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table that has only its columns.
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()
                ' Order: keys and IDX, then the ID group, then the VALUE group.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Keyed by RowIdentifier until USERDATAENIDBER_Row assigns a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row's container is this table, which every property of USERDATAENIDBERRow
                ' casts to.
                Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that table
            ''' type.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the child's own key. REFPKEY, below, holds the TXBSFOBR row's PKEY.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TXBSFOBRRow.USERDATAENIDBER_Row sets REFPKEY before adding the row, and the
                ''' REFPKEY index looks rows up by it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [ID]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is returned by LastModifiedBy_DESC.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is returned by LastModifiedBy and compared before the setter writes.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of BV_GRBSBERTable through REFPKEY. VALUE1 to VALUE5 are reset by the GRBSCASUS
        ''' setter whenever VALUEDB changes.
        ''' </summary>
        Public Class GRBSCASUSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen columns: the keys, IDX, the VALUE group and VALUE1 to VALUE5.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the BV_GRBSBER_GRBSCASUSBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' VALUE1 to VALUE3 and VALUE5 are String columns. The GRBSCASUS setter sets them to
            ''' Nothing when VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
            ''' <summary>
            ''' VALUE4 is the only Double column. The owning setter resets it to 0 rather than
            ''' Nothing.
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of Double)("VALUE4")
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBSCASUSBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created from BV_GRBSBERTable.CreateChildTables, the only caller in this document.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_GRBSBERTable)
                MyBase.New("GRBSCASUSBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRBSCASUSBERTable())
            End Function

            Protected Sub AddColumns()
                ' Order: keys and IDX, the VALUE group, then VALUE1 to VALUE5.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
                Me.Columns.Add(VALUE3Column)
                Me.Columns.Add(VALUE4Column)
                Me.Columns.Add(VALUE5Column)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Keyed by RowIdentifier until GRBSCASUSBER_Row assigns a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GRBSCASUSBERTable.GRBSCASUSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBSCASUSBERTable.GRBSCASUSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of GRBSCASUSBERTable. Each property casts _container to that table type.
            ''' </summary>
            Public Class GRBSCASUSBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRBSCASUSBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' GRBSCASUSBER_Row overwrites PKEY with a GUID string on lazily created rows.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRBSCASUSBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRBSCASUSBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what GRBSCASUS returns and compares against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Apart from its own property, the only code in this document that writes VALUE1
                ''' is the reset in GRBSCASUS.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Double, unlike VALUE1 to VALUE3 and VALUE5.
                ''' </summary>
                Public Property VALUE4() As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, GRBSCASUSBERTable).VALUE4Column)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(DirectCast(_container, GRBSCASUSBERTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSCASUSBERTable).VALUE5Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of TXBSFOBRTable through REFPKEY. It backs Author (VALUEDB) and Author_DESC
        ''' (VALUE).
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same thirteen-column layout as USERDATAENIDBER. This table backs Author and
            ''' Author_DESC instead.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the TXBSFOBR_USERDATZUIDBER relation and the column
            ''' TXBSFOBRRow.USERDATZUIDBER_Row searches.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' The ID group has no reader or writer in this document beyond the row's own
            ''' properties.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            ''' <summary>
            ''' VALUE is what Author_DESC returns. The Author setter writes it along with VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is what Author returns and compares against.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created from TXBSFOBRTable.CreateChildTables, the only caller in this document.
            ''' </summary>
            Public Sub New(ByVal parentTable As TXBSFOBRTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()
                ' Order: keys and IDX, then the ID group, then the VALUE group, the same as in
                ' USERDATAENIDBERTable.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Keyed by RowIdentifier until USERDATZUIDBER_Row assigns a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Each property casts _container to that table type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the TXBSFOBR row's PKEY and is set by USERDATZUIDBER_Row before
                ''' the row is added.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [ID]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is returned by Author_DESC.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is returned by Author and compared before the Author setter writes.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of BV_GRBSBERTable through REFPKEY. VALUE1 to VALUE5 are reset by the GRBSNUMERUS
        ''' setter whenever VALUEDB changes.
        ''' </summary>
        Public Class GRBSNUMERUSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen columns, in the same layout as GRBSCASUSBERTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the BV_GRBSBER_GRBSNUMERUSBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' VALUE1 to VALUE3 and VALUE5 are String columns set to Nothing by GRBSNUMERUS when
            ''' VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
            ''' <summary>
            ''' Double, unlike the other VALUEn columns. GRBSNUMERUS resets it to 0.
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of Double)("VALUE4")
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBSNUMERUSBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created from BV_GRBSBERTable.CreateChildTables, the only caller in this document.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_GRBSBERTable)
                MyBase.New("GRBSNUMERUSBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRBSNUMERUSBERTable())
            End Function

            Protected Sub AddColumns()
                ' Order: keys and IDX, the VALUE group, then VALUE1 to VALUE5.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
                Me.Columns.Add(VALUE3Column)
                Me.Columns.Add(VALUE4Column)
                Me.Columns.Add(VALUE5Column)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Keyed by RowIdentifier until GRBSNUMERUSBER_Row assigns a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GRBSNUMERUSBERTable.GRBSNUMERUSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBSNUMERUSBERTable.GRBSNUMERUSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of GRBSNUMERUSBERTable. Each property casts _container to that table type.
            ''' </summary>
            Public Class GRBSNUMERUSBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRBSNUMERUSBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRBSNUMERUSBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRBSNUMERUSBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what GRBSNUMERUS returns and compares against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Double. GRBSNUMERUS resets it to 0 when VALUEDB changes.
                ''' </summary>
                Public Property VALUE4() As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE4Column)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSNUMERUSBERTable).VALUE5Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of BV_GRBSBERTable through REFPKEY. VALUE1 to VALUE5 are reset by the GRBSGENUS
        ''' setter whenever VALUEDB changes.
        ''' </summary>
        Public Class GRBSGENUSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen columns, in the same layout as GRBSCASUSBERTable and GRBSNUMERUSBERTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the BV_GRBSBER_GRBSGENUSBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' VALUE1 to VALUE3 and VALUE5 are String columns set to Nothing by GRBSGENUS when
            ''' VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
            ''' <summary>
            ''' Double, unlike the other VALUEn columns. GRBSGENUS resets it to 0.
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of Double)("VALUE4")
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBSGENUSBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created from BV_GRBSBERTable.CreateChildTables, the only caller in this document.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_GRBSBERTable)
                MyBase.New("GRBSGENUSBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRBSGENUSBERTable())
            End Function

            Protected Sub AddColumns()
                ' Order: keys and IDX, the VALUE group, then VALUE1 to VALUE5.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
                Me.Columns.Add(VALUE3Column)
                Me.Columns.Add(VALUE4Column)
                Me.Columns.Add(VALUE5Column)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Keyed by RowIdentifier until GRBSGENUSBER_Row assigns a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GRBSGENUSBERTable.GRBSGENUSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBSGENUSBERTable.GRBSGENUSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of GRBSGENUSBERTable. Each property casts _container to that table type.
            ''' </summary>
            Public Class GRBSGENUSBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRBSGENUSBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRBSGENUSBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRBSGENUSBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what GRBSGENUS returns and compares against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Double. GRBSGENUS resets it to 0 when VALUEDB changes.
                ''' </summary>
                Public Property VALUE4() As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, GRBSGENUSBERTable).VALUE4Column)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(DirectCast(_container, GRBSGENUSBERTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSGENUSBERTable).VALUE5Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child of BV_GRBSBERTable through REFPKEY. It backs GRBSTEXT (VALUEDB) and GRBSTEXT_DESC
        ''' (VALUE).
        ''' </summary>
        Public Class GRBSTEXTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Eight columns, in the same layout as GRBSVIDBERTable, with no VALUE1 to VALUE5.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the child column of the BV_GRBSBER_GRBSTEXTBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is the column GRBSTEXT reads. GRBSTEXT_DESC reads VALUE.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. No parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBSTEXTBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created from BV_GRBSBERTable.CreateChildTables, the only caller in this document.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_GRBSBERTable)
                MyBase.New("GRBSTEXTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRBSTEXTBERTable())
            End Function

            Protected Sub AddColumns()
                ' Order: keys, IDX, then the VALUE group with VALUEDB last.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Keyed by RowIdentifier until GRBSTEXTBER_Row assigns a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GRBSTEXTBERTable.GRBSTEXTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBSTEXTBERTable.GRBSTEXTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildOfModule
                End Get
            End Property

            ''' <summary>
            ''' Typed row of GRBSTEXTBERTable. Each property casts _container to that table type.
            ''' </summary>
            Public Class GRBSTEXTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRBSTEXTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRBSTEXTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRBSTEXTBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what GRBSTEXT_DESC returns. The GRBSTEXT setter copies the new value
                ''' into it.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what GRBSTEXT returns and compares against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRBSTEXTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class TXBSFOBRRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives bound controls the bare column name, without the "TXBSFOBR_"
            ''' prefix that the property name carries.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHR")>
            Public Property TXBSFOBR_BESCHR As String
                Get
                    ' The getter casts _container to TXBSFOBRView, so this row view works only
                    ' inside that view.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_BESCHRColumn)
                End Get
                Set(value As String)
                    ' The setter goes through the same view column as the getter, which
                    ' CreateColumns built around the table's BESCHR column.
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_BESCHRColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property TXBSFOBR_BEZEICHNUNG As String
                Get
                    ' Reads through TXBSFOBR_BEZEICHNUNGColumn, which CreateColumns built around
                    ' the table's BEZEICHNUNG column.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Date is the Visual Basic name for DateTime, so this matches the ModelColumn(Of
            ''' DateTime, DateTime) it reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property TXBSFOBR_DATUMÄN1 As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMÄN1Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property TXBSFOBR_DATUMÄN2 As Date
                Get
                    ' Same pattern as DATUMÄN1, through the view column wrapping DATUMÄN2.
                    Return [Get](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMÄN2Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property TXBSFOBR_DATUMÄN3 As Date
                Get
                    ' Same pattern as DATUMÄN1, through the view column wrapping DATUMÄN3.
                    Return [Get](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMÄN3Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property TXBSFOBR_DATUMZU As Date
                Get
                    ' DATUMZU is read as Date through the view column that wraps the table's
                    ' DATUMZU.
                    Return [Get](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMZUColumn)
                End Get
                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_DATUMZUColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FREMDSPRTXTEL01")>
            Public Property TXBSFOBR_FREMDSPRTXTEL01 As String
                Get
                    ' The four FREMDSPRTXTEL properties differ only in the view column they pass.
                    ' The DisplayName matches the table column name.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL01Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FREMDSPRTXTEL02")>
            Public Property TXBSFOBR_FREMDSPRTXTEL02 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL02Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FREMDSPRTXTEL03")>
            Public Property TXBSFOBR_FREMDSPRTXTEL03 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL03Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FREMDSPRTXTEL04")>
            Public Property TXBSFOBR_FREMDSPRTXTEL04 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_FREMDSPRTXTEL04Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INLSPRTXT")>
            Public Property TXBSFOBR_INLSPRTXT As String
                Get
                    ' Reads through the view column that wraps INLSPRTXT.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_INLSPRTXTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_INLSPRTXTColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KENERGO")>
            Public Property TXBSFOBR_KENERGO As Integer
                Get
                    ' Integer property. The type argument matches the ModelColumn(Of Integer,
                    ' Integer) view column.
                    Return [Get](Of Integer)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_KENERGOColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_KENERGOColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KENGRBS")>
            Public Property TXBSFOBR_KENGRBS As Integer
                Get
                    ' The second Integer property. There is no row view property for KENHTMLBS.
                    Return [Get](Of Integer)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_KENGRBSColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_KENGRBSColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writes go through the view to the table's PKEY. Child rows already linked by REFPKEY
            ''' to the old value are no longer found by the lazy getters.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property TXBSFOBR_PKEY As String
                Get
                    ' Reads the key through the view column that wraps the table's PKEY column.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property TXBSFOBR_USERÄN1 As String
                Get
                    ' Reads through the view column that wraps USERÄN1.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property TXBSFOBR_USERÄN2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property TXBSFOBR_USERÄN3 As String
                Get
                    ' USERÄN3 is the last of the three numbered user properties.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERZU")>
            Public Property TXBSFOBR_USERZU As String
                Get
                    ' USERZU is the last property of the row view, matching the last column
                    ' CreateColumns adds.
                    Return [Get](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERZUColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, TXBSFOBRView).TXBSFOBR_USERZUColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

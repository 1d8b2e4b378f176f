' Defines a typed data model for K484 records. K484Table holds thirteen typed columns and, when
' built with a document, creates two child tables, USERDATAENIDBERTable and USERDATZUIDBERTable,
' each linked to the parent by a REFPKEY column that holds the parent's PKEY. K484View wraps the
' table in view columns named with a K484_ prefix, and K484RowView exposes those columns as typed
' properties on each view row. On a K484Row, LastModifiedBy and Author read and write the VALUEDB
' and VALUE columns of the first matching child row, creating one when none matches. Tables must
' build their columns before their child tables and relations, and the view columns exist only
' after CreateColumns has run.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K484

    Partial Public Class K484View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-level columns, one for each table column, named with a K484_ prefix. Each stays
        ''' Nothing until CreateColumns assigns it, and the K484RowView accessors pass these fields
        ''' straight to the base Get and Set.
        ''' </summary>
        Protected _K484_ANSPENTFColumn As ModelColumn(Of Int32, Int32)
        Protected _K484_AVARENTFColumn As ModelColumn(Of Int32, Int32)
        Protected _K484_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K484_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _K484_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _K484_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _K484_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' K484_PKEY wraps the table's key column; in the view it sits in name order, not first as
        ''' in the table.
        ''' </summary>
        Protected _K484_PKEYColumn As ModelColumn(Of String, String)
        Protected _K484_STATUSDSColumn As ModelColumn(Of String, String)
        Protected _K484_USERÄN1Column As ModelColumn(Of String, String)
        Protected _K484_USERÄN2Column As ModelColumn(Of String, String)
        Protected _K484_USERÄN3Column As ModelColumn(Of String, String)
        Protected _K484_USERZUColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a fresh K484Table for the document, which also creates both child tables and
        ''' their relations, then hands it to the table constructor, so a view made this way always
        ''' owns a new table.
        ''' </summary>
        Public Sub New(ByVal document As K484Document)

            Me.New(New K484Table(document))

        End Sub

        ''' <summary>
        ''' CreateColumns looks the table up in _tables under the same "K484" key passed here, so
        ''' the two strings must stay in step or the lookup there fails.
        ''' </summary>
        Public Sub New(ByVal mt As K484Table)

            MyBase.New("K484", mt)

        End Sub

        ''' <summary>
        ''' Builds a K484 view below a parent K484RowView, following the given relation from that
        ''' row; the view name stays "K484".
        ''' </summary>
        Public Sub New(ByVal parentRow As K484RowView, ByVal relation As ModelRelation)

            MyBase.New("K484", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but it starts from a table row of type K484Row instead
        ''' of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As K484Table.K484Row, ByVal relation As ModelRelation)

            MyBase.New("K484", parentRow, relation)

        End Sub


        ''' <summary>
        ''' Creates one view column per table column, each built over the matching K484Table column
        ''' and named with a K484_ prefix. They are added to Columns in alphabetical order, which
        ''' differs from the table's own order, where PKEY comes first. Every field must be set here
        ''' before any K484RowView property is used.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry stored under "K484" is some
            ' other table type.
            Dim tbl = DirectCast(_tables.Value("K484"), K484Table)

            ' The pattern repeats for every column: for example, the view column "K484_ANSPENTF"
            ' is built over tbl.ANSPENTFColumn, and K484RowView.K484_ANSPENTF then goes through
            ' this view column.
            _K484_ANSPENTFColumn =
            New ModelColumn(Of Int32, Int32)("K484_ANSPENTF", tbl.ANSPENTFColumn)
            Columns.Add(_K484_ANSPENTFColumn)
            _K484_AVARENTFColumn =
            New ModelColumn(Of Int32, Int32)("K484_AVARENTF", tbl.AVARENTFColumn)
            Columns.Add(_K484_AVARENTFColumn)
            _K484_BEZEICHNUNGColumn =
            New ModelColumn(Of String, String)("K484_BEZEICHNUNG", tbl.BEZEICHNUNGColumn)
            Columns.Add(_K484_BEZEICHNUNGColumn)
            _K484_DATUMÄN1Column =
            New ModelColumn(Of DateTime, DateTime)("K484_DATUMÄN1", tbl.DATUMÄN1Column)
            Columns.Add(_K484_DATUMÄN1Column)
            _K484_DATUMÄN2Column =
            New ModelColumn(Of DateTime, DateTime)("K484_DATUMÄN2", tbl.DATUMÄN2Column)
            Columns.Add(_K484_DATUMÄN2Column)
            _K484_DATUMÄN3Column =
            New ModelColumn(Of DateTime, DateTime)("K484_DATUMÄN3", tbl.DATUMÄN3Column)
            Columns.Add(_K484_DATUMÄN3Column)
            _K484_DATUMZUColumn =
            New ModelColumn(Of DateTime, DateTime)("K484_DATUMZU", tbl.DATUMZUColumn)
            Columns.Add(_K484_DATUMZUColumn)
            ' Nothing in this method marks PKEY as a key; the key flag is set on the table column
            ' in the K484Table constructors.
            _K484_PKEYColumn =
            New ModelColumn(Of String, String)("K484_PKEY", tbl.PKEYColumn)
            Columns.Add(_K484_PKEYColumn)
            _K484_STATUSDSColumn =
            New ModelColumn(Of String, String)("K484_STATUSDS", tbl.STATUSDSColumn)
            Columns.Add(_K484_STATUSDSColumn)
            _K484_USERÄN1Column =
            New ModelColumn(Of String, String)("K484_USERÄN1", tbl.USERÄN1Column)
            Columns.Add(_K484_USERÄN1Column)
            _K484_USERÄN2Column =
            New ModelColumn(Of String, String)("K484_USERÄN2", tbl.USERÄN2Column)
            Columns.Add(_K484_USERÄN2Column)
            _K484_USERÄN3Column =
            New ModelColumn(Of String, String)("K484_USERÄN3", tbl.USERÄN3Column)
            Columns.Add(_K484_USERÄN3Column)
            _K484_USERZUColumn =
            New ModelColumn(Of String, String)("K484_USERZU", tbl.USERZUColumn)
            Columns.Add(_K484_USERZUColumn)

        End Sub


        ''' <summary>
        ''' These read-only accessors return the view columns built in CreateColumns; K484RowView
        ''' converts them to single-type columns for its Get and Set calls.
        ''' </summary>
        Public ReadOnly Property K484_ANSPENTFColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _K484_ANSPENTFColumn
            End Get
        End Property

        Public ReadOnly Property K484_AVARENTFColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _K484_AVARENTFColumn
            End Get
        End Property

        Public ReadOnly Property K484_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K484_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K484_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K484_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property K484_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K484_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property K484_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K484_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property K484_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K484_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property K484_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K484_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K484_STATUSDSColumn As ModelColumn(Of String, String)
            Get
                Return _K484_STATUSDSColumn
            End Get
        End Property

        Public ReadOnly Property K484_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _K484_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property K484_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _K484_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property K484_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _K484_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property K484_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _K484_USERZUColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps each inner table row in a K484RowView tied to this view. The DirectCast throws
        ''' InvalidCastException for any inner row that is not a K484Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            Return New K484RowView(Me, DirectCast(innerRow, K484Table.K484Row))

        End Function


        ''' <summary>
        ''' Reports K484RowView, the same type that NewRow builds, so consumers that check RowType
        ''' see what the factory actually returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K484RowView)
            End Get
        End Property


        ''' <summary>
        ''' Holds the K484 data itself and has two construction paths. The public one takes a
        ''' document and also builds both child tables and the relations from PKEY to their REFPKEY
        ''' columns. The protected one, used by Clone, builds only the columns.
        ''' </summary>
        Public Class K484Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the key column; the child lookups in K484Row find child rows by matching
            ''' REFPKEY to this value.
            ''' </summary>
            Public ReadOnly PKEYColumn As _
                   ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As _
                   ModelColumn(Of DateTime)
            Public ReadOnly USERÄN1Column As _
                   ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As _
                   ModelColumn(Of DateTime)
            Public ReadOnly USERÄN2Column As _
                   ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As _
                   ModelColumn(Of DateTime)
            Public ReadOnly USERÄN3Column As _
                   ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As _
                   ModelColumn(Of DateTime)
            Public ReadOnly USERZUColumn As _
                   ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As _
                   ModelColumn(Of String)
            ''' <summary>
            ''' ANSPENTF and AVARENTF are the only Int32 columns; the others hold strings or
            ''' DateTime values.
            ''' </summary>
            Public ReadOnly ANSPENTFColumn As _
                   ModelColumn(Of Int32)
            Public ReadOnly AVARENTFColumn As _
                   ModelColumn(Of Int32)
            Public ReadOnly STATUSDSColumn As _
                   ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It passes no document to the base and
            ''' creates no child tables or relations, only the thirteen columns.
            ''' </summary>
            Protected Sub New()

                MyBase.New("K484")

                Me.PKEYColumn =
                    New ModelColumn(Of String)("PKEY")
                ' PKEY is the only column flagged as key here; InitRow writes the starting key
                ' through PrimaryKeyColumn.
                Me.PKEYColumn.IsPKey = True
                Me.DATUMÄN1Column =
                    New ModelColumn(Of DateTime)("DATUMÄN1")
                Me.USERÄN1Column =
                    New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column =
                    New ModelColumn(Of DateTime)("DATUMÄN2")
                Me.USERÄN2Column =
                    New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column =
                    New ModelColumn(Of DateTime)("DATUMÄN3")
                Me.USERÄN3Column =
                    New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn =
                    New ModelColumn(Of DateTime)("DATUMZU")
                Me.USERZUColumn =
                    New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn =
                    New ModelColumn(Of String)("BEZEICHNUNG")
                Me.ANSPENTFColumn =
                    New ModelColumn(Of Int32)("ANSPENTF")
                Me.AVARENTFColumn =
                    New ModelColumn(Of Int32)("AVARENTF")
                Me.STATUSDSColumn =
                    New ModelColumn(Of String)("STATUSDS")

                ' Columns are added only after every field is assigned, because AddColumns reads
                ' the fields and would pass Nothing for any column not yet built. InitClass runs
                ' once the column set is complete.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Full constructor. It passes the document to the base, builds the same columns as the
            ''' protected constructor, then creates the child tables and two relations, and calls
            ''' InitClass last.
            ''' </summary>
            Public Sub New(ByVal document As K484Document)

                MyBase.New("K484", document)

                Me.PKEYColumn =
                    New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.DATUMÄN1Column =
                    New ModelColumn(Of DateTime)("DATUMÄN1")
                Me.USERÄN1Column =
                    New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column =
                    New ModelColumn(Of DateTime)("DATUMÄN2")
                Me.USERÄN2Column =
                    New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column =
                    New ModelColumn(Of DateTime)("DATUMÄN3")
                Me.USERÄN3Column =
                    New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn =
                    New ModelColumn(Of DateTime)("DATUMZU")
                Me.USERZUColumn =
                    New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn =
                    New ModelColumn(Of String)("BEZEICHNUNG")
                Me.ANSPENTFColumn =
                    New ModelColumn(Of Int32)("ANSPENTF")
                Me.AVARENTFColumn =
                    New ModelColumn(Of Int32)("AVARENTF")
                Me.STATUSDSColumn =
                    New ModelColumn(Of String)("STATUSDS")

                ' AddColumns must run before CreateRelation, which looks up PKEY by name in
                ' Columns and would not find it earlier.
                AddColumns()

                ' The child tables must exist before the relations below, which reach each child's
                ' REFPKEY column through the child table's name.
                CreateChildTables()

                ' Links each K484 row's PKEY to REFPKEY in the USERDATAENIDBER child table.
                ' K484Row.USERDATAENIDBER_Row follows the same link by looking up child rows whose
                ' REFPKEY equals PKEY.
                CreateRelation("K484_USERDATAENIDBER",
                    Columns.Column("PKEY"),
                    Me.Column("USERDATAENIDBER",
                        "REFPKEY"),
                    True)
                ' Same link for the USERDATZUIDBER child table, which backs K484Row.Author and
                ' Author_DESC.
                CreateRelation("K484_USERDATZUIDBER",
                    Columns.Column("PKEY"),
                    Me.Column("USERDATZUIDBER",
                        "REFPKEY"),
                    True)

                ' Here InitClass is called after the relations, while the protected constructor
                ' calls it right after the columns.
                InitClass()

            End Sub


            ''' <summary>
            ''' Clone builds its new table through the protected constructor, so that table starts
            ''' with the column set only, with no document, child tables or relations, before
            ''' InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New K484Table)

            End Function


            ''' <summary>
            ''' Adds the columns in a fixed order with PKEY first; this order differs from the
            ''' alphabetical order K484View uses for its own columns.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.DATUMÄN1Column)
                Columns.Add(Me.USERÄN1Column)
                Columns.Add(Me.DATUMÄN2Column)
                Columns.Add(Me.USERÄN2Column)
                Columns.Add(Me.DATUMÄN3Column)
                Columns.Add(Me.USERÄN3Column)
                Columns.Add(Me.DATUMZUColumn)
                Columns.Add(Me.USERZUColumn)
                Columns.Add(Me.BEZEICHNUNGColumn)
                Columns.Add(Me.ANSPENTFColumn)
                Columns.Add(Me.AVARENTFColumn)
                Columns.Add(Me.STATUSDSColumn)

            End Sub


            ''' <summary>
            ''' Each child table receives this table as its parent in its constructor. Because the
            ''' method is Overridable, a derived table can replace it, but the constructor's
            ''' relations still expect child tables named USERDATAENIDBER and USERDATZUIDBER.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim dataAenTable = New K484View.USERDATAENIDBERTable(Me)
                Dim dataZuTable = New K484View.USERDATZUIDBERTable(Me)

            End Sub


            ''' <summary>
            ''' Returns a view over this whole table. parentRelation and parentRow are not passed
            ''' on, so the view is not limited to one parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                                 ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView


                Return New K484View(Me)

            End Function

            ''' <summary>
            ''' Gives each new K484 row the inherited initialPrimaryKeyValue as its key, whereas
            ''' both child tables start their rows with the row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue

                Return result

            End Function

            ''' <summary>
            ''' Every new row goes through InitRow, so its key is set before the caller gets the
            ''' row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New K484Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K484Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as the Column kind; both child tables report SubTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Column
                End Get
            End Property


            ''' <summary>
            ''' Typed row. Each property casts _container to K484Table and reads or writes that
            ''' table's column field, so the row must belong to a K484Table or the cast throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class K484Row
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As K484Table)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' PKEY is also the lookup value for both child rows; see USERDATAENIDBER_Row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Dates and users come in matching pairs, such as DATUMÄN1 with USERÄN1 and
                ''' DATUMZU with USERZU. They are stored as separate columns, and nothing here keeps
                ''' one in step with the other.
                ''' </summary>
                Public Property DATUMÄN1 As DateTime
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As DateTime)
                        MyBase.Set(DirectCast(Me._container, K484Table).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As DateTime
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As DateTime)
                        MyBase.Set(DirectCast(Me._container, K484Table).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As DateTime
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As DateTime)
                        MyBase.Set(DirectCast(Me._container, K484Table).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As DateTime
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).DATUMZUColumn)
                    End Get
                    Set(ByVal value As DateTime)
                        MyBase.Set(DirectCast(Me._container, K484Table).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property ANSPENTF As Int32
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).ANSPENTFColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.Set(DirectCast(Me._container, K484Table).ANSPENTFColumn, value)
                    End Set
                End Property

                Public Property AVARENTF As Int32
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).AVARENTFColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.Set(DirectCast(Me._container, K484Table).AVARENTFColumn, value)
                    End Set
                End Property

                Public Property STATUSDS As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, K484Table).STATUSDSColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, K484Table).STATUSDSColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Get-or-create lookup of the USERDATAENIDBER child for this row. It finds child
                ''' rows through the REFPKEY index using this row's PKEY and returns the first one.
                ''' If none matches, it builds a new child, gives it a fresh GUID key, links it
                ''' through REFPKEY and adds it to the child table. Merely reading this property can
                ''' therefore add a row.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get

                        ' GetSafeChildTableProperties is inherited; the DirectCast requires the
                        ' child table named "USERDATAENIDBER" to be a USERDATAENIDBERTable.
                        Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        ' Example: for a row whose PKEY is "K1", this returns the child rows whose
                        ' REFPKEY is "K1". The lookup always uses the current PKEY, so after PKEY
                        ' changes, children linked to the old value are not found here.
                        Dim tmp = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow

                        ' When several children match, only the first is used; the others stay in
                        ' the table untouched.
                        If tmp.Count <> 0 Then
                            result = DirectCast(tmp(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' ct.NewRow runs the child's InitRow, which sets PKEY to the
                            ' RowIdentifier; the next line replaces that key with a GUID.
                            result = DirectCast(ct.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Guid format "N" gives 32 hexadecimal digits with no hyphens or
                            ' braces.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the new child is already linked to
                            ' this row when it joins the table.
                            result.REFPKEY = Me.PKEY
                            ct.AddRow(result)
                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Stored in the VALUEDB column of the USERDATAENIDBER child, not in any K484
                ''' column. Reading it can create that child row through USERDATAENIDBER_Row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates USERDATAENIDBER_Row once, so the setter does a single
                        ' lookup and creates at most one child, even though it touches two
                        ' columns.
                        With USERDATAENIDBER_Row
                            ' Writes happen only when Common.CommonFunctions.Compare.String
                            ' reports a difference from VALUEDB; an equal value leaves both
                            ' columns untouched.
                            If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' Both columns get the same value, so right after a set,
                                ' LastModifiedBy and LastModifiedBy_DESC agree.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, not VALUEDB; the two can differ when either one is written
                ''' directly on the child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same get-or-create lookup as USERDATAENIDBER_Row, including the GUID key and
                ''' REFPKEY link, but against the USERDATZUIDBER child table; it backs Author and
                ''' Author_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get

                        Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"),
                                        USERDATZUIDBERTable)

                        Dim tmp = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow

                        If tmp.Count <> 0 Then
                            result = DirectCast(tmp(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = DirectCast(ct.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ct.AddRow(result)
                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Stored in VALUEDB of the USERDATZUIDBER child. The setter follows the same
                ''' compare-then-write rule as LastModifiedBy and writes VALUE and VALUEDB together.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATZUIDBER_Row
                            If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child, which the Author setter keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Child table keyed by PKEY whose rows point to a K484 row through REFPKEY; K484Row reads
        ''' its VALUEDB and VALUE columns for LastModifiedBy. The protected constructor serves
        ''' Clone, and the public one attaches the table to a parent K484Table.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the parent row's PKEY; K484Row finds its child through an index on
            ''' this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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
            ''' Used by Clone. It gives the table no parent and registers no relation.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATAENIDBER")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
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
            ''' Builds the child under the given parent K484Table. The parent calls this from
            ''' CreateChildTables, before it creates the relation that targets REFPKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As K484Table)

                MyBase.New("USERDATAENIDBER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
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

                ' Columns are added only after all fields are set, and InitClass follows, the same
                ' order K484Table uses.
                AddColumns()

                InitClass()

            End Sub


            ''' <summary>
            ''' Clone starts from the parentless constructor and hands that table to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New USERDATAENIDBERTable)

            End Function


            Protected Sub AddColumns()

                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.IDColumn)
                Columns.Add(Me.IDFICColumn)
                Columns.Add(Me.IDQMODEColumn)
                Columns.Add(Me.IDINFOCONDPARAMColumn)
                Columns.Add(Me.IDDBColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Each new child row's key starts as its RowIdentifier; K484Row overwrites it with a
            ''' GUID when it creates a linked child.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Every new row goes through InitRow, so the key is filled before the caller gets the
            ''' row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' SubTable marks this as a child of K484Table, which reports the Column kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubTable
                End Get
            End Property


            ''' <summary>
            ''' Typed child row. Each property casts _container to USERDATAENIDBERTable, so the row
            ''' must belong to such a table or the cast throws InvalidCastException.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what LastModifiedBy_DESC returns; the LastModifiedBy setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column LastModifiedBy reads and the one its setter compares the
                ''' new value against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Same layout and behavior as USERDATAENIDBERTable, under the name USERDATZUIDBER; K484Row
        ''' uses it for Author and Author_DESC. Both lookup properties in K484Row use the PKEY,
        ''' REFPKEY, VALUE and VALUEDB fields directly, so renaming those fields affects that code
        ''' as well.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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

            Protected Sub New()

                MyBase.New("USERDATZUIDBER")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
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
            ''' Called from K484Table.CreateChildTables with the parent table, before the
            ''' USERDATZUIDBER relation is created.
            ''' </summary>
            Public Sub New(ByVal parentTable As K484Table)

                MyBase.New("USERDATZUIDBER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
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


            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New USERDATZUIDBERTable)

            End Function


            Protected Sub AddColumns()

                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.IDColumn)
                Columns.Add(Me.IDFICColumn)
                Columns.Add(Me.IDQMODEColumn)
                Columns.Add(Me.IDINFOCONDPARAMColumn)
                Columns.Add(Me.IDDBColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Same keying as the sibling table: the row starts with its RowIdentifier, which
            ''' K484Row replaces with a GUID when it creates the child.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATZUIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubTable
                End Get
            End Property


            ''' <summary>
            ''' Typed row over USERDATZUIDBERTable. Author reads its VALUEDB and Author_DESC reads
            ''' its VALUE.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by the Author setter, and returned by Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Author reads this column and compares each new value against it before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class K484RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each K484RowView property casts _container to K484View, takes the matching K484_
            ''' view column and converts it with CType to a single-type ModelColumn for the base Get
            ''' and Set. DisplayName gives tools that read System.ComponentModel attributes the bare
            ''' column name, without the K484_ prefix.
            ''' </summary>
            <DisplayName("ANSPENTF")>
            Public Property K484_ANSPENTF As Int32
                Get
                    ' If CreateColumns has not yet run, the view column is Nothing, and that
                    ' Nothing is what reaches the base Get.
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_ANSPENTFColumn, ModelColumn(Of Int32)))
                End Get

                Set(ByVal value As Int32)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_ANSPENTFColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("AVARENTF")>
            Public Property K484_AVARENTF As Int32
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_AVARENTFColumn, ModelColumn(Of Int32)))
                End Get

                Set(ByVal value As Int32)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_AVARENTFColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property K484_BEZEICHNUNG As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN1")>
            Public Property K484_DATUMÄN1 As DateTime
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_DATUMÄN1Column, ModelColumn(Of DateTime)))
                End Get

                Set(ByVal value As DateTime)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property K484_DATUMÄN2 As DateTime
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_DATUMÄN2Column, ModelColumn(Of DateTime)))
                End Get

                Set(ByVal value As DateTime)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property K484_DATUMÄN3 As DateTime
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_DATUMÄN3Column, ModelColumn(Of DateTime)))
                End Get

                Set(ByVal value As DateTime)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property K484_DATUMZU As DateTime
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_DATUMZUColumn, ModelColumn(Of DateTime)))
                End Get

                Set(ByVal value As DateTime)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_DATUMZUColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' Of these properties, only K484_PKEY goes through the view column built over the
            ''' table's key column.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property K484_PKEY As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_PKEYColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUSDS")>
            Public Property K484_STATUSDS As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_STATUSDSColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_STATUSDSColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN1")>
            Public Property K484_USERÄN1 As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_USERÄN1Column, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property K484_USERÄN2 As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_USERÄN2Column, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property K484_USERÄN3 As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_USERÄN3Column, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property K484_USERZU As String
                Get
                    Return MyBase.Get(CType(DirectCast(Me._container, K484View).K484_USERZUColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    MyBase.Set(CType(DirectCast(Me._container, K484View).K484_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace

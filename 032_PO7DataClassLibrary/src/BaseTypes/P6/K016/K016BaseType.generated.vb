' Defines a typed model view over one data table, "K016", together with two satellite tables that
' hold one string value per K016 row. K016Table declares the nine columns and, when built from a
' K016Document, creates the two child tables and relations from its PKEY to each child's REFPKEY.
' K016Row reads and writes those columns by typed properties. Its Author and LastModifiedBy
' properties go through a satellite row that is found by REFPKEY or created on first access.
' K016View maps each table column to a view column prefixed "K016_", and K016RowView exposes those
' view columns per row. CreateColumns depends on a K016Table being registered under the name
' "K016".
Option Explicit On
Option Infer On

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Imports PatConstants

Namespace BaseTypes.P6.K016

    Partial Public Class K016View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelViewColumns"

        ''' <summary>
        ''' These view-level columns stay Nothing until CreateColumns assigns them, so the public
        ''' properties below and every K016RowView accessor return or use Nothing before that.
        ''' </summary>
        Protected _K016_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Double view column; its default 0.0 matches the default of the table column it wraps.
        ''' </summary>
        Protected _K016_BRIEFKURSColumn As ModelColumn(Of Double, Double)
        Protected _K016_COUNTDECColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Decimal view columns use 0D as default, in step with the table's FAKTOR and KORREKTUR
        ''' columns.
        ''' </summary>
        Protected _K016_FAKTORColumn As ModelColumn(Of Decimal, Decimal)
        Protected _K016_GELDKURSColumn As ModelColumn(Of Double, Double)
        Protected _K016_KORREKTURBRIEFKURSColumn As ModelColumn(Of Decimal, Decimal)
        Protected _K016_KORREKTURGELDKURSColumn As ModelColumn(Of Decimal, Decimal)
        Protected _K016_KURZZEICHENColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps the table's key column; it is the last column CreateColumns adds to the view.
        ''' </summary>
        Protected _K016_PKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Plain accessor with no lazy creation: it returns Nothing if CreateColumns has not yet
        ''' run.
        ''' </summary>
        Public ReadOnly Property K016_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _K016_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K016_BRIEFKURSColumn() As ModelColumn(Of Double, Double)
            Get
                Return _K016_BRIEFKURSColumn
            End Get
        End Property

        Public ReadOnly Property K016_COUNTDECColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K016_COUNTDECColumn
            End Get
        End Property

        Public ReadOnly Property K016_FAKTORColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _K016_FAKTORColumn
            End Get
        End Property

        Public ReadOnly Property K016_GELDKURSColumn() As ModelColumn(Of Double, Double)
            Get
                Return _K016_GELDKURSColumn
            End Get
        End Property

        Public ReadOnly Property K016_KORREKTURBRIEFKURSColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _K016_KORREKTURBRIEFKURSColumn
            End Get
        End Property

        Public ReadOnly Property K016_KORREKTURGELDKURSColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _K016_KORREKTURGELDKURSColumn
            End Get
        End Property

        Public ReadOnly Property K016_KURZZEICHENColumn() As ModelColumn(Of String, String)
            Get
                Return _K016_KURZZEICHENColumn
            End Get
        End Property

        ''' <summary>
        ''' The K016RowView.K016_PKEY property reads and writes through the column this returns.
        ''' </summary>
        Public ReadOnly Property K016_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _K016_PKEYColumn
            End Get
        End Property
#End Region 'ModelViewColumns

#Region "ModelViewTables"
        ''' <summary>
        ''' Builds one view column per table column, each named with the "K016_" prefix, and adds
        ''' them to Columns in alphabetical order, BEZEICHNUNG first and PKEY last. That differs
        ''' from the table's own order, where PKEY comes first, so code that indexes view columns by
        ''' position must not assume the table order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry stored under "K016" is not a
            ' K016Table, so this view can only be built over that table type.
            Dim table As K016Table = DirectCast(_tables.Value("K016"), K016Table)

            ' The fourth argument repeats the default the table column was given: Nothing for the
            ' three string columns, zero of the matching numeric type for the others. The empty
            ' filter array gives the view column no filters.
            _K016_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K016_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K016_BEZEICHNUNGColumn)
            ' Each field is assigned before Columns.Add, so the public property is already set by
            ' the time the column is part of the collection.
            _K016_BRIEFKURSColumn = New ModelColumn(Of Double, Double)("K016_BRIEFKURS", table.BRIEFKURSColumn, Nothing, 0.0, New ModelColumnFilter() {})
            Columns.Add(_K016_BRIEFKURSColumn)
            _K016_COUNTDECColumn = New ModelColumn(Of Integer, Integer)("K016_COUNTDEC", table.COUNTDECColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_K016_COUNTDECColumn)
            _K016_FAKTORColumn = New ModelColumn(Of Decimal, Decimal)("K016_FAKTOR", table.FAKTORColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_K016_FAKTORColumn)
            _K016_GELDKURSColumn = New ModelColumn(Of Double, Double)("K016_GELDKURS", table.GELDKURSColumn, Nothing, 0.0, New ModelColumnFilter() {})
            Columns.Add(_K016_GELDKURSColumn)
            _K016_KORREKTURBRIEFKURSColumn = New ModelColumn(Of Decimal, Decimal)("K016_KORREKTURBRIEFKURS", table.KORREKTURBRIEFKURSColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_K016_KORREKTURBRIEFKURSColumn)
            _K016_KORREKTURGELDKURSColumn = New ModelColumn(Of Decimal, Decimal)("K016_KORREKTURGELDKURS", table.KORREKTURGELDKURSColumn, Nothing, 0D, New ModelColumnFilter() {})
            Columns.Add(_K016_KORREKTURGELDKURSColumn)
            _K016_KURZZEICHENColumn = New ModelColumn(Of String, String)("K016_KURZZEICHEN", table.KURZZEICHENColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K016_KURZZEICHENColumn)
            ' PKEY is added last here; a reordering here would change the view's column order but
            ' not the table's.
            _K016_PKEYColumn = New ModelColumn(Of String, String)("K016_PKEY", table.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K016_PKEYColumn)
        End Sub

#End Region 'ModelViewTables
        ''' <summary>
        ''' Returns the view that uses DocumentTyp K016 as default data source.
        ''' </summary>
        Public Sub New(ByVal document As K016Document)
            ' Creates a fresh K016Table for the document and chains to the table constructor. The
            ' table's document constructor is the one that also builds the two satellite tables
            ' and their relations.
            Me.New(New K016Table(document))
        End Sub
        ''' <summary>
        ''' "K016" is the same key that CreateColumns later uses to read the table from _tables.
        ''' </summary>
        Public Sub New(ByVal mt As K016Table)
            MyBase.New("K016", mt)
        End Sub

        ''' <summary>
        ''' This constructor creates a child view depending on a given relation and parent row.
        ''' </summary>
        ''' <param name="parentRow">Row of table K016</param>
        Public Sub New(ByVal parentRow As K016RowView, ByVal relation As ModelRelation)
            ' Same view name as the root constructors; the parent is given as a row view, and the
            ' relation picks which child rows the view shows.
            MyBase.New("K016", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This constructor creates a child view depending on a given relation and parent row.
        ''' </summary>
        ''' <param name="parentRow">DataRow of table K016</param>
        Public Sub New(ByVal parentRow As K016Table.K016Row, ByVal relation As ModelRelation)
            ' Variant of the child-view constructor for a raw K016Row instead of a K016RowView.
            MyBase.New("K016", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Wraps each inner row of the table in a K016RowView bound to this view. CType throws if
        ''' the inner row is not a K016Row, so the view only works over rows from a K016Table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K016RowView(Me, CType(innerRow, K016Table.K016Row))
        End Function

        ''' <summary>
        ''' Reports the same type NewRow builds, K016RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K016RowView)
            End Get
        End Property


#Region "ModelTables"

        ''' <summary>
        ''' Table type for "K016". The document constructor builds the full table with two child
        ''' satellite tables, while the protected parameterless one builds only the columns, for
        ''' Clone.
        ''' </summary>
        Public Class K016Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Declared and added in the same order, with PKEY first; each constructor assigns
            ''' every one of these ReadOnly fields before AddColumns runs.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly BRIEFKURSColumn As ModelColumn(Of Double)
            Public ReadOnly GELDKURSColumn As ModelColumn(Of Double)
            Public ReadOnly FAKTORColumn As ModelColumn(Of Decimal)
            Public ReadOnly KURZZEICHENColumn As ModelColumn(Of String)
            Public ReadOnly KORREKTURGELDKURSColumn As ModelColumn(Of Decimal)
            Public ReadOnly KORREKTURBRIEFKURSColumn As ModelColumn(Of Decimal)
            Public ReadOnly COUNTDECColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Used only by Clone in the shown code. It creates the nine columns and calls
            ''' InitClass but skips CreateChildTables and both CreateRelation calls, so a table
            ''' built this way has no satellite tables of its own from this constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K016")
                ' IsPKey marks PKEY as the key column. The satellite lookups index their REFPKEY
                ' by the value held here.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
                BRIEFKURSColumn = New ModelColumn(Of Double)("BRIEFKURS", 0.0, New ModelColumnFilter() {})
                GELDKURSColumn = New ModelColumn(Of Double)("GELDKURS", 0.0, New ModelColumnFilter() {})
                FAKTORColumn = New ModelColumn(Of Decimal)("FAKTOR", 0D, New ModelColumnFilter() {})
                KURZZEICHENColumn = New ModelColumn(Of String)("KURZZEICHEN", Nothing, New ModelColumnFilter() {})
                KORREKTURGELDKURSColumn = New ModelColumn(Of Decimal)("KORREKTURGELDKURS", 0D, New ModelColumnFilter() {})
                KORREKTURBRIEFKURSColumn = New ModelColumn(Of Decimal)("KORREKTURBRIEFKURS", 0D, New ModelColumnFilter() {})
                COUNTDECColumn = New ModelColumn(Of Integer)("COUNTDEC", 0, New ModelColumnFilter() {})
                ' AddColumns must follow the nine assignments, because it adds the fields
                ' themselves; called earlier it would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full construction: the columns, then the two child tables, then the two relations,
            ''' then InitClass.
            ''' </summary>
            Public Sub New(ByVal document As K016Document)
                MyBase.New("K016", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
                BRIEFKURSColumn = New ModelColumn(Of Double)("BRIEFKURS", 0.0, New ModelColumnFilter() {})
                GELDKURSColumn = New ModelColumn(Of Double)("GELDKURS", 0.0, New ModelColumnFilter() {})
                FAKTORColumn = New ModelColumn(Of Decimal)("FAKTOR", 0D, New ModelColumnFilter() {})
                KURZZEICHENColumn = New ModelColumn(Of String)("KURZZEICHEN", Nothing, New ModelColumnFilter() {})
                KORREKTURGELDKURSColumn = New ModelColumn(Of Decimal)("KORREKTURGELDKURS", 0D, New ModelColumnFilter() {})
                KORREKTURBRIEFKURSColumn = New ModelColumn(Of Decimal)("KORREKTURBRIEFKURS", 0D, New ModelColumnFilter() {})
                COUNTDECColumn = New ModelColumn(Of Integer)("COUNTDEC", 0, New ModelColumnFilter() {})
                ' Columns must be in the collection before the relations are made, since
                ' Me.Columns.Column("PKEY") looks the parent column up by name.
                AddColumns()
                ' Must run before the CreateRelation calls, which look up "REFPKEY" in the child
                ' tables by table name through Me.Column; without the child tables those lookups
                ' have nothing to find.
                CreateChildTables()
                ' Links this table's PKEY to REFPKEY of the "USERDATZUIDBER" child; the relation
                ' name is the parent name plus the child name.
                CreateRelation(
                    "K016_USERDATZUIDBER",
                    Me.Columns.Column("PKEY"),
                    Me.Column("USERDATZUIDBER", "REFPKEY"),
                    True)
                ' Same shape of relation for the second satellite, "USERDATAENIDBER", again from
                ' PKEY to its REFPKEY.
                CreateRelation(
                    "K016_USERDATAENIDBER",
                    Me.Columns.Column("PKEY"),
                    Me.Column("USERDATAENIDBER", "REFPKEY"),
                    True)
                ' InitClass runs last, after columns, child tables and relations all exist.
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the parameterless constructor, so the new instance has columns but no
            ''' child tables or relations from construction; the result is handed to InitClone
            ''' before it is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K016Table())
            End Function

            ''' <summary>
            ''' Defines the order of Columns for this table: PKEY, BEZEICHNUNG, BRIEFKURS, GELDKURS,
            ''' FAKTOR, KURZZEICHEN, KORREKTURGELDKURS, KORREKTURBRIEFKURS, COUNTDEC.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(BRIEFKURSColumn)
                Columns.Add(GELDKURSColumn)
                Columns.Add(FAKTORColumn)
                Columns.Add(KURZZEICHENColumn)
                Columns.Add(KORREKTURGELDKURSColumn)
                Columns.Add(KORREKTURBRIEFKURSColumn)
                Columns.Add(COUNTDECColumn)
            End Sub

            '''<summary>
            ''' This method is called to create all child tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives Me as parent and the locals are then dropped. The code
                ' here reaches the tables afterwards by name, through Me.Column and
                ' GetSafeChildTableProperties.
                Dim zuidberTable As New USERDATZUIDBERTable(Me)
                Dim aenidberTable As New USERDATAENIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both parentRelation and parentRow and returns a top-level K016View over this
            ''' table, so a view made here is never filtered to a parent row.
            ''' </summary>
            Public Overrides Function CreateView(
                        ByVal parentRelation As ModelRelation,
                        ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K016View(Me)
            End Function

            ''' <summary>
            ''' Every new K016 row gets the shared initialPrimaryKeyValue as its key, not a per-row
            ''' value as the satellite tables use. Two new rows therefore hold the same PKEY until
            ''' one is assigned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Builds the row and gives it the initial key through InitRow. The satellite getters
            ''' below follow NewRow with a separate AddRow call.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Dim result As ObroFen.Data.ModelRow = New K016Row(Me)
                Return InitRow(result)
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K016Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns enumTableKind.[Nothing]; the brackets escape the keyword. The two child
            ''' tables return SatelliteTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.[Nothing]
                End Get
            End Property

            ''' <summary>
            ''' Typed row of K016Table. Each property casts _container to K016Table to reach the
            ''' right column, so the cast throws if the row sits in a table of another type.
            ''' </summary>
            Public Class K016Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As K016Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The value both satellite getters copy into REFPKEY and look up by, so the
                ''' satellites of a row follow whatever PKEY holds when they are first read.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, K016Table).PKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, K016Table).BEZEICHNUNGColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Double, like GELDKURS, while FAKTOR and both KORREKTUR columns use Decimal;
                ''' converting between the two types can round.
                ''' </summary>
                Public Property BRIEFKURS As Double
                    Get
                        Return [Get](CType(_container, K016Table).BRIEFKURSColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).BRIEFKURSColumn, Value)
                    End Set
                End Property

                Public Property GELDKURS As Double
                    Get
                        Return [Get](CType(_container, K016Table).GELDKURSColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).GELDKURSColumn, Value)
                    End Set
                End Property

                Public Property FAKTOR As Decimal
                    Get
                        Return [Get](CType(_container, K016Table).FAKTORColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).FAKTORColumn, Value)
                    End Set
                End Property

                Public Property KURZZEICHEN As String
                    Get
                        Return [Get](CType(_container, K016Table).KURZZEICHENColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).KURZZEICHENColumn, Value)
                    End Set
                End Property

                Public Property KORREKTURGELDKURS As Decimal
                    Get
                        Return [Get](CType(_container, K016Table).KORREKTURGELDKURSColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).KORREKTURGELDKURSColumn, Value)
                    End Set
                End Property

                Public Property KORREKTURBRIEFKURS As Decimal
                    Get
                        Return [Get](CType(_container, K016Table).KORREKTURBRIEFKURSColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).KORREKTURBRIEFKURSColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column with default 0 when the row is first created.
                ''' </summary>
                Public Property COUNTDEC As Integer
                    Get
                        Return [Get](CType(_container, K016Table).COUNTDECColumn)
                    End Get
                    Set
                        [Set](CType(_container, K016Table).COUNTDECColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create: the index on REFPKEY returns every satellite row whose REFPKEY
                ''' equals this row's PKEY. If there is at least one, the first is returned and any
                ''' others are ignored. Otherwise a new row is made, given a new GUID as its PKEY,
                ''' pointed at this row and added to the table. Reading this property can therefore
                ''' add a row, and so can reading Author or Author_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' The child table is found by name, the same name CreateChildTables and
                        ' the relation use.
                        Dim table As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        ' PKEY is read once here and again on the create path; both reads see the
                        ' same value unless PKEY changes in between.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        If rows.Count <> 0 Then
                            result = rows(0)
                        Else
                            ' NewRow returns ModelRowBase, so this assignment to the typed row
                            ' narrows implicitly. It compiles because Option Strict is not turned
                            ' on in this file.
                            result = table.NewRow()
                            ' Format "N" gives 32 hexadecimal digits with no hyphens. It replaces
                            ' the RowIdentifier that the child table's InitRow put into the key.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is set before AddRow, so the row goes into the table already
                            ' linked and the next lookup on the same PKEY finds it instead of
                            ' creating another.
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB. The setter compares VALUEDB with the new value using
                ''' CommonFunctions.Compare.String and writes only on a difference; it then sets
                ''' VALUEDB and VALUE together. Setting the value it already holds leaves VALUE
                ''' untouched, even if VALUE was changed elsewhere.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' The With expression is evaluated once, so the satellite lookup or
                        ' creation runs a single time for both the comparison and the two writes.
                        With USERDATZUIDBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. It equals Author after a change made through
                ''' Author, but can differ if VALUE is written directly on the satellite row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same get-or-create logic as USERDATZUIDBER_Row, against the "USERDATAENIDBER"
                ''' child table: the first row whose REFPKEY equals PKEY, or a new GUID-keyed row
                ''' linked and added.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        If rows.Count <> 0 Then
                            result = rows(0)
                        Else
                            ' Narrowing from ModelRowBase to the typed row, as in the other
                            ' getter, relies on Option Strict being off.
                            result = table.NewRow()
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Same write rule as Author: VALUEDB and VALUE are both set, and only when
                ''' Compare.String reports VALUEDB differs from the new value.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' One evaluation of USERDATAENIDBER_Row covers the check and both writes,
                        ' so at most one satellite row is created per set.
                        With USERDATAENIDBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which a LastModifiedBy write keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Satellite table for Author. Rows are linked to a K016 row by REFPKEY, and the K016Row
        ''' getter gives each parent at most one row it uses, the first match.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen columns: key, parent reference, an integer IDX and ten strings. Only PKEY,
            ''' REFPKEY, VALUE and VALUEDB are used by the code shown.
            ''' </summary>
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
            ''' Used by Clone; it registers no parent, unlike the constructor that takes a
            ''' K016Table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Registered under its parent through the base constructor. CreateChildTables calls
            ''' it, and the parent's relation then finds REFPKEY by this table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As K016Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' The twelve field assignments must come before AddColumns, which adds those
                ' fields.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an unattached instance through the protected constructor before InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Column order for the satellite: PKEY, REFPKEY, IDX, then the ID group and the VALUE
            ''' group.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The initial key is the row's own RowIdentifier, so new satellite rows start with
            ''' distinct keys, unlike K016Table.InitRow. The parent getter then overwrites it with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Like the parent table, NewRow only builds and initialises the row; the parent getter
            ''' adds it with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Dim result As ObroFen.Data.ModelRow = New USERDATZUIDBERRow(Me)
                Return InitRow(result)
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as a satellite; the parent K016Table reports
            ''' enumTableKind.[Nothing].
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SatelliteTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for the satellite; each accessor casts _container to USERDATZUIDBERTable
            ''' and throws if the row belongs to another table type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent's PKEY. The parent's get-or-create lookup indexes this column,
                ''' so two rows with the same REFPKEY leave all but the first unused by that lookup.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' What Author_DESC returns; Author's setter writes it together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' What Author returns and what its setter compares against before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Satellite table for LastModifiedBy, built the same way as USERDATZUIDBERTable but
        ''' registered under "USERDATAENIDBER".
        ''' </summary>
        Public Class USERDATAENIDBERTable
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
            ''' Parameterless form for Clone, with no parent table given.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware constructor, called from K016Table.CreateChildTables; the name passed
            ''' here is the one the relation and GetSafeChildTableProperties look up.
            ''' </summary>
            Public Sub New(ByVal parentTable As K016Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' AddColumns follows all twelve assignments; InitClass comes last.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the protected constructor, then InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Each new row starts with its RowIdentifier as key, replaced by a GUID when created
            ''' through USERDATAENIDBER_Row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Dim result As ObroFen.Data.ModelRow = New USERDATAENIDBERRow(Me)
                Return InitRow(result)
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Satellite kind, the same as the other child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SatelliteTable
                End Get
            End Property

            ''' <summary>
            ''' Row accessors cast _container to USERDATAENIDBERTable on every get and set.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Links the row to its K016 parent. The value is copied once, at creation by the
                ''' parent getter.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by LastModifiedBy_DESC and written along with VALUEDB by the
                ''' LastModifiedBy setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared with the new value by LastModifiedBy before any write happens.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

#End Region 'ModelTables


#Region "ModelViewRow"

        Partial Public Class K016RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName drops the "K016_" prefix, so bound grids and editors show the table
            ''' column name, not the view column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K016_BEZEICHNUNG As String
                Get
                    ' Goes through the view column, which CreateColumns sets; _container must be a
                    ' K016View or the cast throws.
                    Return [Get](CType(_container, K016View).K016_BEZEICHNUNGColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_BEZEICHNUNGColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Double-typed view property; the view column passes through the table's BRIEFKURS
            ''' value.
            ''' </summary>
            <System.ComponentModel.DisplayName("BRIEFKURS")>
            Public Property K016_BRIEFKURS As Double
                Get
                    Return [Get](CType(_container, K016View).K016_BRIEFKURSColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_BRIEFKURSColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer view property with default 0 from the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COUNTDEC")>
            Public Property K016_COUNTDEC As Integer
                Get
                    Return [Get](CType(_container, K016View).K016_COUNTDECColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_COUNTDECColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal, matching the table's FAKTOR column type.
            ''' </summary>
            <System.ComponentModel.DisplayName("FAKTOR")>
            Public Property K016_FAKTOR As Decimal
                Get
                    Return [Get](CType(_container, K016View).K016_FAKTORColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_FAKTORColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GELDKURS")>
            Public Property K016_GELDKURS As Double
                Get
                    Return [Get](CType(_container, K016View).K016_GELDKURSColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_GELDKURSColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal counterpart to the Double BRIEFKURS property.
            ''' </summary>
            <System.ComponentModel.DisplayName("KORREKTURBRIEFKURS")>
            Public Property K016_KORREKTURBRIEFKURS As Decimal
                Get
                    Return [Get](CType(_container, K016View).K016_KORREKTURBRIEFKURSColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_KORREKTURBRIEFKURSColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KORREKTURGELDKURS")>
            Public Property K016_KORREKTURGELDKURS As Decimal
                Get
                    Return [Get](CType(_container, K016View).K016_KORREKTURGELDKURSColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_KORREKTURGELDKURSColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' String property with a Nothing default in both the view and the table column.
            ''' </summary>
            <System.ComponentModel.DisplayName("KURZZEICHEN")>
            Public Property K016_KURZZEICHEN As String
                Get
                    Return [Get](CType(_container, K016View).K016_KURZZEICHENColumn)
                End Get
                Set
                    [Set](CType(_container, K016View).K016_KURZZEICHENColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Writable through the view as well. It is the same PKEY that the satellite getters
            ''' use to find and link their rows.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property K016_PKEY As String
                Get
                    ' Reads through _K016_PKEYColumn, the last view column added by CreateColumns.
                    Return [Get](CType(_container, K016View).K016_PKEYColumn)
                End Get
                Set
                    ' Sets the key through the view column; rows the satellite getters create take
                    ' REFPKEY from the PKEY held at that moment.
                    [Set](CType(_container, K016View).K016_PKEYColumn, Value)
                End Set
            End Property

        End Class

#End Region 'ModelRowView

    End Class

End Namespace

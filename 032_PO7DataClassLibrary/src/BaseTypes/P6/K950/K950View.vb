' Defines a typed data model for K950 records: a table with a PKEY key column and six data
' columns, two child tables tied to it through REFPKEY, and a view whose row-view class re-exposes
' the table columns under K950_-prefixed names. A K950Table built from a document adds its
' columns, then constructs both child tables, then relates its PKEY to each child's REFPKEY, and
' only then runs InitClass. K950Row reaches its child data by table name and an index on REFPKEY,
' and creates the child row on first access when none matches. The protected parameterless
' constructors are called here only by Clone; they build the columns without child tables or
' relations. K950View wraps every K950Row in a K950RowView, whose properties read and write
' through the view's columns.
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K950
    Partial Public Class K950View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' Each view column wraps the K950Table column of the same base name. All seven are
        ''' assigned in CreateColumns, so they are Nothing until that override has run.
        ''' </summary>
        Protected _K950_BEISPIELColumn As ModelColumn(Of String, String)
        Protected _K950_BESCHREIBUNGColumn As ModelColumn(Of String, String)
        Protected _K950_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The three Integer view columns get 0 as their last constructor argument where the string
        ''' columns get Nothing, matching the 0 their table columns are built with.
        ''' </summary>
        Protected _K950_KESAINColumn As ModelColumn(Of Integer, Integer)
        Protected _K950_KESAUMColumn As ModelColumn(Of Integer, Integer)
        Protected _K950_PKEYColumn As ModelColumn(Of String, String)
        Protected _K950_PROBAUSColumn As ModelColumn(Of Integer, Integer)

#End Region

        ''' <summary>
        ''' Creates a new K950Table for the document on every call and hands it to the table
        ''' constructor, so views made this way do not share a table.
        ''' </summary>
        Public Sub New(document As K950Document)
            MyClass.New(New K950Table(document))
        End Sub

        ''' <summary>
        ''' The name "K950" passed here is the same key CreateColumns uses to fetch the table from
        ''' _tables; keep the two strings equal.
        ''' </summary>
        Public Sub New(mt As K950Table)
            MyBase.New("K950", mt)
        End Sub

        ''' <summary>
        ''' Builds a view under a parent row view plus the relation that links them, with the same
        ''' "K950" name as the top-level constructors.
        ''' </summary>
        Public Sub New(parentRow As K950RowView, relation As ModelRelation)
            MyBase.New("K950", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but takes the raw K950Row instead of its K950RowView
        ''' wrapper.
        ''' </summary>
        Public Sub New(parentRow As K950Table.K950Row, relation As ModelRelation)
            MyBase.New("K950", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Each view column gets a "K950_" prefixed name and a reference to its table column.
        ''' Columns are added in alphabetical order of the base names, not in the table's order: if
        ''' Columns starts empty, BEISPIEL lands at index 0 and PKEY at index 5, while in K950Table
        ''' PKEY is at index 0. Code that addresses columns by position must use the order of the
        ''' collection it is reading.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the entry under "K950" is not a K950Table.
            Dim t As K950Table = DirectCast(_tables.Value("K950"), K950Table)

            ' The two Nothing arguments for string columns and Nothing, 0 for Integer columns are
            ' the only differences between the seven constructions below.
            _K950_BEISPIELColumn = New ModelColumn(Of String, String)("K950_BEISPIEL", t.BEISPIELColumn, Nothing, Nothing)
            MyBase.Columns.Add(_K950_BEISPIELColumn)
            _K950_BESCHREIBUNGColumn = New ModelColumn(Of String, String)("K950_BESCHREIBUNG", t.BESCHREIBUNGColumn, Nothing, Nothing)
            MyBase.Columns.Add(_K950_BESCHREIBUNGColumn)
            _K950_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K950_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing, Nothing)
            MyBase.Columns.Add(_K950_BEZEICHNUNGColumn)
            _K950_KESAINColumn = New ModelColumn(Of Integer, Integer)("K950_KESAIN", t.KESAINColumn, Nothing, 0)
            MyBase.Columns.Add(_K950_KESAINColumn)
            _K950_KESAUMColumn = New ModelColumn(Of Integer, Integer)("K950_KESAUM", t.KESAUMColumn, Nothing, 0)
            MyBase.Columns.Add(_K950_KESAUMColumn)
            _K950_PKEYColumn = New ModelColumn(Of String, String)("K950_PKEY", t.PKEYColumn, Nothing, Nothing)
            MyBase.Columns.Add(_K950_PKEYColumn)
            _K950_PROBAUSColumn = New ModelColumn(Of Integer, Integer)("K950_PROBAUS", t.PROBAUSColumn, Nothing, 0)
            MyBase.Columns.Add(_K950_PROBAUSColumn)
        End Sub

        ''' <summary>
        ''' K950RowView reads and writes every value through these getters, so row-view access
        ''' before CreateColumns has run works on Nothing columns.
        ''' </summary>
        Public ReadOnly Property K950_BEISPIELColumn As ModelColumn(Of String, String)
            Get
                Return _K950_BEISPIELColumn
            End Get
        End Property
        Public ReadOnly Property K950_BESCHREIBUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K950_BESCHREIBUNGColumn
            End Get
        End Property
        Public ReadOnly Property K950_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K950_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property K950_KESAINColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K950_KESAINColumn
            End Get
        End Property
        Public ReadOnly Property K950_KESAUMColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K950_KESAUMColumn
            End Get
        End Property
        Public ReadOnly Property K950_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K950_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K950_PROBAUSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K950_PROBAUSColumn
            End Get
        End Property

        ''' <summary>
        ''' Every inner row is wrapped in a K950RowView bound to this view. The DirectCast requires
        ''' a K950Table.K950Row, which K950Table.NewRow produces; any other row type throws
        ''' InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New K950RowView(Me, DirectCast(innerRow, K950Table.K950Row))
        End Function

        ''' <summary>
        ''' Must name the type that NewRow above creates; keep the two in step when the row-view
        ''' class changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K950RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the K950 rows. The document constructor also creates and relates the two child
        ''' tables; the protected constructor builds only the columns for Clone. New rows receive
        ''' initialPrimaryKeyValue as their key through InitRow.
        ''' </summary>
        Public Class K950Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey and the column both child relations start
            ''' from; K950Row's child accessors search REFPKEY for its value.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly BEISPIELColumn As ModelColumn(Of String)
            Public ReadOnly BESCHREIBUNGColumn As ModelColumn(Of String)
            Public ReadOnly KESAUMColumn As ModelColumn(Of Integer)
            Public ReadOnly PROBAUSColumn As ModelColumn(Of Integer)
            Public ReadOnly KESAINColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Called here only by Clone: builds the same seven columns but passes no document,
            ''' creates no child tables and sets up no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K950")

                ' The With initializer sets IsPKey before AddColumns puts the column into Columns,
                ' so the flag is already present when the column is added.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                Me.BEISPIELColumn = New ModelColumn(Of String)("BEISPIEL", Nothing)
                Me.BESCHREIBUNGColumn = New ModelColumn(Of String)("BESCHREIBUNG", Nothing)
                ' Integer columns are built with 0 as their second argument, string columns with
                ' Nothing.
                Me.KESAUMColumn = New ModelColumn(Of Integer)("KESAUM", 0)
                Me.PROBAUSColumn = New ModelColumn(Of Integer)("PROBAUS", 0)
                Me.KESAINColumn = New ModelColumn(Of Integer)("KESAIN", 0)

                ' Columns are in place before InitClass runs, the same order the document
                ' constructor keeps.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here: columns go into Columns first so MyBase.Columns.Column("PKEY")
            ''' can find them, child tables are constructed next so MyBase.Column can resolve
            ''' USERDATZUIDBER and USERDATAENIDBER by name, and InitClass runs last, after both
            ''' relations exist.
            ''' </summary>
            Public Sub New(document As K950Document)
                MyBase.New("K950", document)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                Me.BEISPIELColumn = New ModelColumn(Of String)("BEISPIEL", Nothing)
                Me.BESCHREIBUNGColumn = New ModelColumn(Of String)("BESCHREIBUNG", Nothing)
                Me.KESAUMColumn = New ModelColumn(Of Integer)("KESAUM", 0)
                Me.PROBAUSColumn = New ModelColumn(Of Integer)("PROBAUS", 0)
                Me.KESAINColumn = New ModelColumn(Of Integer)("KESAIN", 0)

                Me.AddColumns()
                ' Must come before the relation calls below, which look up the children's REFPKEY
                ' columns by table name and need those tables to exist.
                Me.CreateChildTables()

                ' Erzeuge die Relationen zu Kind-Tabellen
                Me.CreateRelation("K950_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                ' Both relations pass True as the last argument; K950Row keeps each link by
                ' copying this row's PKEY into a new child's REFPKEY.
                Me.CreateRelation("K950_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' Runs after the relations so initialization sees the complete table with its
                ' children.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The instance handed to InitClone comes from the protected constructor, so the clone
            ''' gets no child tables or relations from construction itself.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K950Table())
            End Function

            ''' <summary>
            ''' Columns end up in add order: PKEY, BEZEICHNUNG, BEISPIEL, BESCHREIBUNG, KESAUM,
            ''' PROBAUS, KESAIN. Both constructors call this before anything looks columns up by
            ''' name.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.BEZEICHNUNGColumn)
                MyBase.Columns.Add(Me.BEISPIELColumn)
                MyBase.Columns.Add(Me.BESCHREIBUNGColumn)
                MyBase.Columns.Add(Me.KESAUMColumn)
                MyBase.Columns.Add(Me.PROBAUSColumn)
                MyBase.Columns.Add(Me.KESAINColumn)
            End Sub

            ''' <summary>
            ''' Each child constructor receives this table as its parent. The instances are held
            ''' only in locals; the relation set-up and K950Row's accessors later find them by the
            ''' names "USERDATZUIDBER" and "USERDATAENIDBER". Overriders must still create tables
            ''' under those names, or the relation calls in the constructor have nothing to resolve.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim userdatzuidberTable As New USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New USERDATAENIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a new top-level K950View over this table on every call, built through the
            ''' table-taking constructor.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K950View(Me)
            End Function

            ''' <summary>
            ''' K950 rows start with the shared initialPrimaryKeyValue as key, while both child
            ''' tables use each row's own RowIdentifier. The value is written through
            ''' PrimaryKeyColumn, the base class's key column, rather than through PKEYColumn.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue

                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes InitRow, so it carries initialPrimaryKeyValue as its key
            ''' until a caller assigns a real one.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New K950Row(Me))
            End Function

            ''' <summary>
            ''' Must match the K950Row type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K950Row)
                End Get
            End Property

            ''' <summary>
            ''' K950 reports NORMAL, while its two child tables report USERDAT.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.NORMAL
                End Get
            End Property

            ''' <summary>
            ''' Each property resolves its column by casting _container to K950Table on every
            ''' access, so the row only works while its container is a K950Table; any other
            ''' container makes CType throw InvalidCastException.
            ''' </summary>
            Public Class K950Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As K950Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the value both child accessors search REFPKEY for and the value they
                ''' copy into a new child's REFPKEY, so it should hold its final key before Author
                ''' or LastModifiedBy is first used.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, K950Table).PKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(CType(Me._container, K950Table).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The data properties below follow the same pattern: a typed Get or Set on the
                ''' matching K950Table column, with no checks of their own.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, K950Table).BEZEICHNUNGColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(CType(Me._container, K950Table).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                Public Property BEISPIEL As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, K950Table).BEISPIELColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(CType(Me._container, K950Table).BEISPIELColumn, Value)
                    End Set
                End Property

                Public Property BESCHREIBUNG As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, K950Table).BESCHREIBUNGColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(CType(Me._container, K950Table).BESCHREIBUNGColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer properties use Get(Of Integer) and Set(Of Integer) against columns
                ''' built with 0 as their second argument.
                ''' </summary>
                Public Property KESAUM As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, K950Table).KESAUMColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, K950Table).KESAUMColumn, Value)
                    End Set
                End Property

                Public Property PROBAUS As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, K950Table).PROBAUSColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, K950Table).PROBAUSColumn, Value)
                    End Set
                End Property

                Public Property KESAIN As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, K950Table).KESAINColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, K950Table).KESAINColumn, Value)
                    End Set
                End Property

#Region "Child-Tabellen-Rows"

                ''' <summary>
                ''' Get-or-create: finds the child table by name, then asks its REFPKEY index for
                ''' rows equal to this row's PKEY. With at least one match it returns the first;
                ''' with none it creates, keys and adds a new child row. Reading this property,
                ''' Author or Author_DESC can therefore add a row to USERDATZUIDBER.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim t As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' The index lookup runs on every access; nothing is cached on the row, so
                        ' each read of Author repeats it.
                        Dim irc As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        If irc.Count <> 0 Then
                            ' If several child rows share this PKEY, only the first one in the
                            ' index result is used and the others are ignored.
                            result = DirectCast(irc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = DirectCast(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Replaces the RowIdentifier key that InitRow gave the new row with a
                            ' fresh GUID in "N" format: 32 hexadecimal digits without hyphens or
                            ' braces.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Links the new child to this row's PKEY as it is at this moment.
                            result.REFPKEY = Me.PKEY
                            ' Puts the new row into the child table whose REFPKEY index the lookup
                            ' above queries.
                            t.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Author reads and writes the VALUEDB column of the linked USERDATZUIDBER row;
                ''' both getter and setter may first create that row through USERDATZUIDBER_Row.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        ' With evaluates USERDATZUIDBER_Row once, so the comparison and both
                        ' writes act on the same child row after a single lookup.
                        With Me.USERDATZUIDBER_Row
                            ' CommonFunctions.Compare.String decides equality; when it reports the
                            ' new value as equal to VALUEDB, the setter writes nothing at all.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                ' VALUE receives the same string as VALUEDB, so after a change
                                ' made here Author and Author_DESC return the same text.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which this class writes only together with VALUEDB; it can differ
                ''' from Author when VALUE is set directly on the child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create logic as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
                ''' child table and its REFPKEY index.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim t As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim irc As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        If irc.Count <> 0 Then
                            ' With several matches only the first row is used.
                            result = DirectCast(irc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = DirectCast(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Overwrites the RowIdentifier key from InitRow with a GUID string in
                            ' "N" format.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Adds the new row to the USERDATAENIDBER table that the lookup above
                            ' searches.
                            t.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Works like Author, but on the USERDATAENIDBER child row; reading or writing it
                ''' may create that row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        With Me.USERDATAENIDBER_Row
                            ' Skips both writes when Compare.String treats the new value as equal
                            ' to VALUEDB.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child row, kept equal to VALUEDB by the
                ''' LastModifiedBy setter.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

        End Class

#Region "USERDATZUIDBERTable"

        ''' <summary>
        ''' Child table reached from K950Row.USERDATZUIDBER_Row; its rows point to a K950 row
        ''' through REFPKEY. It has thirteen columns, with PKEY as key, and reports the USERDAT
        ''' table kind.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only IsPKey column; REFPKEY is the link column the parent's relation and
            ''' index lookup use.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column and is built with 0; the other twelve columns are
            ''' strings built with Nothing.
            ''' </summary>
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
            ''' Called here only by Clone; builds the columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Called from K950Table.CreateChildTables with the parent table; the column set is
            ''' identical to the protected constructor's.
            ''' </summary>
            Public Sub New(parentTable As K950Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Columns are added before InitClass, as in every table constructor in this class.
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parentless protected constructor and is filled by
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Column order in Columns: PKEY, REFPKEY, IDX, then the five ID columns, then the five
            ''' VALUE columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.IDColumn)
                MyBase.Columns.Add(Me.IDFICColumn)
                MyBase.Columns.Add(Me.IDQMODEColumn)
                MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.IDDBColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Child rows are keyed with their own RowIdentifier rather than
            ''' initialPrimaryKeyValue; K950Row's accessor replaces that key with a GUID right after
            ''' NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every new child row passes InitRow, so its key is never left unset here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' USERDAT distinguishes this child table from the NORMAL K950 table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.USERDAT
                End Get
            End Property

            ''' <summary>
            ''' Typed row; each property casts _container to USERDATZUIDBERTable on every access, so
            ''' the row only works inside that table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning K950 row; K950Row sets it only when it
                ''' creates the child.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX starts from the 0 its column is built with; nothing in this class writes it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is written by K950Row.Author together with VALUEDB and read back by
                ''' Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what Author returns and what its setter compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class

        End Class

#End Region

#Region "USERDATAENIDBERTable"

        ''' <summary>
        ''' Same layout as USERDATZUIDBERTable, holding the child rows behind
        ''' K950Row.LastModifiedBy; it is created by CreateChildTables and related to K950's PKEY
        ''' through REFPKEY.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the key; REFPKEY links each row to its K950 parent.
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
            ''' Called here only by Clone; no parent table and no document.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Called from K950Table.CreateChildTables with the parent table.
            ''' </summary>
            Public Sub New(parentTable As K950Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Columns go into Columns before InitClass, as in the protected constructor.
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parentless protected constructor and is filled by
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Same column order as USERDATZUIDBERTable.AddColumns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.IDColumn)
                MyBase.Columns.Add(Me.IDFICColumn)
                MyBase.Columns.Add(Me.IDQMODEColumn)
                MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.IDDBColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Keys new rows with their RowIdentifier; K950Row.USERDATAENIDBER_Row overwrites it
            ''' with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every new row here passes InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports USERDAT, like the other child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.USERDAT
                End Get
            End Property

            ''' <summary>
            ''' Typed row over USERDATAENIDBERTable; every property casts _container to that table
            ''' on each access.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the owning K950 row's PKEY, set when K950Row creates this child.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is written together with VALUEDB by K950Row.LastModifiedBy and read by
                ''' LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what LastModifiedBy returns and compares against before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class

        End Class

#End Region

        Partial Public Class K950RowView
            Inherits ModelRowView

            ''' <summary>
            ''' K950RowView properties go through the K950View columns, so _container must be a
            ''' K950View. DisplayName gives each property its unprefixed column name for components
            ''' that read System.ComponentModel attributes, such as property grids.
            ''' </summary>
            <DisplayName("BEISPIEL")> _
            Public Property K950_BEISPIEL As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K950View).K950_BEISPIELColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, K950View).K950_BEISPIELColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same pattern: a view-column Get or Set displayed under the base column name.
            ''' </summary>
            <DisplayName("BESCHREIBUNG")> _
            Public Property K950_BESCHREIBUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K950View).K950_BESCHREIBUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, K950View).K950_BESCHREIBUNGColumn, value)
                End Set
            End Property
            <DisplayName("BEZEICHNUNG")> _
            Public Property K950_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K950View).K950_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, K950View).K950_BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer properties read through view columns built with 0 as their last argument.
            ''' </summary>
            <DisplayName("KESAIN")> _
            Public Property K950_KESAIN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K950View).K950_KESAINColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, K950View).K950_KESAINColumn, value)
                End Set
            End Property
            <DisplayName("KESAUM")> _
            Public Property K950_KESAUM As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K950View).K950_KESAUMColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, K950View).K950_KESAUMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes the key through the view column; K950Row's child accessors use the PKEY value
            ''' to find and create child rows.
            ''' </summary>
            <DisplayName("PKEY")> _
            Public Property K950_PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K950View).K950_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, K950View).K950_PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last of the seven view properties; like the others, it returns through
            ''' K950_PROBAUSColumn, which is Nothing before CreateColumns has run.
            ''' </summary>
            <DisplayName("PROBAUS")> _
            Public Property K950_PROBAUS As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K950View).K950_PROBAUSColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, K950View).K950_PROBAUSColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace

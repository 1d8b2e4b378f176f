' Defines a view that shows each CUBEST03ST01 row together with values from its CLASS_BER child
' table as one flat set of columns. It also defines both model tables and their typed row classes.
' CreateColumns looks up both tables by name and binds each view column to a source table column.
' NewRow wraps each table row in a CUBEST03ST01RowView, whose properties read and write through
' those view columns. The parent table constructor adds its columns, creates the CLASS_BER child
' table, links PKEY to CLASS_BER.REFPKEY and only then calls InitClass. On the row side, one
' CLASS_BER row is used per parent row, created on first access, and setting CLASS_BER writes
' VALUEDB and VALUE together and clears VALUE1 and VALUE2.
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports D = ObroFen.Data

Namespace BaseTypes.PI.CUBE

    ''' <summary>
    ''' Represents a view in a CUBEST03ST01 table.
    ''' </summary>
    Public Class CUBEST03ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Fields"

        ''' <summary>
        ''' View column fields stay Nothing until CreateColumns assigns them. The first maps to the
        ''' parent table's CLASSCOMMENT. The rest map to CLASS_BER columns, and each view column
        ''' name is the child column name with "CLASS_BER_" in front.
        ''' </summary>
        Protected _CLASSCOMMENTColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUE1Column As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUE2Column As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Root view over the whole table, with no parent row. Every constructor passes
        ''' "CLASSELEMENTS" as the view name to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As CUBEST03ST01Table)
            MyBase.New("CLASSELEMENTS", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parent row's type.
        ''' CUBEST03ST01Table.CreateView picks among them by the runtime type of parentRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As CUBEST03View.CUBEST03RowView, ByVal relation As D.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CUBEST03View.CUBEST03Table.CUBEST03Row, ByVal relation As D.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CUBEST03ST01RowView, ByVal relation As D.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CUBEST03ST01Table.CUBEST03ST01Row, ByVal relation As D.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Create table columns
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' These keys must match the names the two table constructors pass to MyBase.New
            ' ("CUBEST03ST01" and "CLASS_BER"), or the lookups and casts here cannot succeed.
            Dim mtContext As CUBEST03ST01Table = DirectCast(_tables.Value("CUBEST03ST01"), CUBEST03ST01Table)
            Dim mtChild0 As CLASS_BERTable = DirectCast(_tables.Value("CLASS_BER"), CLASS_BERTable)

            ' CLASSCOMMENT is the only parent-table column the view exposes. PKEY, REFPKEY, IDX
            ' and the USERDAT columns stay on the table and are not part of this view.
            _CLASSCOMMENTColumn = New ModelColumn(Of String, String)("CLASSCOMMENT", mtContext.CLASSCOMMENTColumn)
            Me.Columns.Add(_CLASSCOMMENTColumn)


            ' From here on every view column is bound to a column of the CLASS_BER child table.
            ' The row view's CLASS_BER_* properties find these columns through the fields set
            ' here.
            _CLASS_BER_VALUEColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUE", mtChild0.VALUEColumn)
            Me.Columns.Add(_CLASS_BER_VALUEColumn)

            _CLASS_BER_VALUE1Column = New ModelColumn(Of String, String)("CLASS_BER_VALUE1", mtChild0.VALUE1Column)
            Me.Columns.Add(_CLASS_BER_VALUE1Column)

            _CLASS_BER_VALUE2Column = New ModelColumn(Of String, String)("CLASS_BER_VALUE2", mtChild0.VALUE2Column)
            Me.Columns.Add(_CLASS_BER_VALUE2Column)


            _CLASS_BER_VALUEDBColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEDB", mtChild0.VALUEDBColumn)
            Me.Columns.Add(_CLASS_BER_VALUEDBColumn)


            _CLASS_BER_VALUEFICColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEFIC", mtChild0.VALUEFICColumn)
            Me.Columns.Add(_CLASS_BER_VALUEFICColumn)


            _CLASS_BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEINFOCONDPARAM", mtChild0.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_CLASS_BER_VALUEINFOCONDPARAMColumn)


            _CLASS_BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEQMODE", mtChild0.VALUEQMODEColumn)
            Me.Columns.Add(_CLASS_BER_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' Create a new row view instance
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As D.ModelRowBase) As D.ModelRowBase
            ' innerRow must be a CUBEST03ST01Row, because the DirectCast throws
            ' InvalidCastException for any other row type.
            Return New CUBEST03ST01RowView(Me, DirectCast(innerRow, CUBEST03ST01Table.CUBEST03ST01Row))
        End Function

#End Region

#Region "Properties"

        ''' <summary>
        ''' These getters return the fields that CreateColumns fills in, so they yield Nothing if
        ''' they are read before the columns have been created.
        ''' </summary>
        Public ReadOnly Property CLASSCOMMENTColumn As ModelColumn(Of String, String)
            Get
                Return _CLASSCOMMENTColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Matches the row view type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CUBEST03ST01RowView)
            End Get
        End Property

#End Region

#Region "Table"

        ''' <summary>
        ''' Parent table. Its rows own at most one CLASS_BER row in use, which is linked back
        ''' through CLASS_BER.REFPKEY = PKEY.
        ''' </summary>
        Public Class CUBEST03ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"

            ''' <summary>
            ''' Primary key column. InitRow seeds it with the row identifier, and CLASS_BER rows
            ''' point at it through their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            ''' <summary>
            ''' IDX is the only non-string column of this table.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly CLASSCOMMENTColumn As New ModelColumn(Of String)("CLASSCOMMENT")

#End Region


#Region "Constructors"

            ''' <summary>
            ''' Parameterless form used by Clone. Unlike the public constructor, it skips
            ''' CreateChildTables and CreateRelation, so it sets up only the table's own columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CUBEST03ST01")
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Called with the CUBEST03 parent table. The order matters: the columns must exist
            ''' before the relation uses Columns.Column("PKEY"), and the CLASS_BER table must exist
            ''' before MyBase.Column("CLASS_BER", "REFPKEY") resolves.
            ''' </summary>
            Public Sub New(ByVal parentTable As CUBEST03View.CUBEST03Table)
                MyBase.New("CUBEST03ST01", parentTable)
                AddColumns()
                CreateChildTables()

                'The relation between the tables is created after the initialization of
                'the child tables for the case when the parent table references to the child table
                CreateRelation("CUBEST03ST01_CLASS_BER", Columns.Column("PKEY"), MyBase.Column("CLASS_BER", "REFPKEY"), True)

                ' InitClass runs last, once columns, child table and relation are all in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy on a table made by the parameterless constructor and hands it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As D.ModelTable
                Return InitClone(New CUBEST03ST01Table())
            End Function

            ''' <summary>
            ''' Each typed column field becomes part of the table only when it is added here. A new
            ''' column field needs a matching Columns.Add, or Columns.Column lookups such as "PKEY"
            ''' will not find it.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(CLASSCOMMENTColumn)
            End Sub

            ''' <summary>
            ''' The local reference is not kept. The child table is later reached by its name
            ''' "CLASS_BER", through MyBase.Column and GetSafeChildTableProperties, relying on the
            ''' parent table passed to its constructor.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim mtChild As New CLASS_BERTable(Me)

            End Sub

            ''' <summary>
            ''' Creates a new view
            ''' </summary>
            ''' <param name="parentRelation">The relation between the parent view and the
            ''' child view. Nothing in case of root views</param>
            ''' <param name="parentRow">The parent row to be considered as the parent of
            ''' the current view. Nothing in case of root views</param>
            Public Overrides Function CreateView(ByVal parentRelation As D.ModelRelation, ByVal parentRow As D.ModelRowBase) As D.ModelView
                ' Picks the view constructor from parentRow's runtime type. Nothing gives a root
                ' view, each of the four known row types gives the matching parent-row
                ' constructor, and any other type falls back to the base implementation. For
                ' example, a CUBEST03RowView parent is cast and passed to the constructor taking
                ' CUBEST03View.CUBEST03RowView.
                Dim mv As D.ModelView = Nothing
                If parentRow Is Nothing Then
                    mv = New CUBEST03ST01View(Me)
                ElseIf TypeOf parentRow Is CUBEST03View.CUBEST03RowView Then
                    mv = New CUBEST03ST01View(DirectCast(parentRow, CUBEST03View.CUBEST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is CUBEST03View.CUBEST03Table.CUBEST03Row Then
                    mv = New CUBEST03ST01View(DirectCast(parentRow, CUBEST03View.CUBEST03Table.CUBEST03Row), parentRelation)
                ElseIf TypeOf parentRow Is CUBEST03ST01RowView Then
                    mv = New CUBEST03ST01View(DirectCast(parentRow, CUBEST03ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CUBEST03ST01Table.CUBEST03ST01Row Then
                    mv = New CUBEST03ST01View(DirectCast(parentRow, CUBEST03ST01Table.CUBEST03ST01Row), parentRelation)
                Else
                    mv = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return mv
            End Function

            ''' <summary>
            ''' Initialize a new Row
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As D.ModelRow) As D.ModelRow
                ' Each new row gets its primary key from its RowIdentifier before any caller sets
                ' a value, so PKEY is filled from creation on.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Create a new row instance
            ''' </summary>
            Public Overrides Function NewRow() As D.ModelRowBase
                ' Rows should be created through NewRow so that InitRow assigns the key. A
                ' CUBEST03ST01Row built directly with New skips that step.
                Return InitRow(New CUBEST03ST01Row(Me))
            End Function

#End Region

#Region "Properties"

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CUBEST03ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' The parent table reports GridIndexNosrt, while CLASS_BERTable reports GridKnotNosrt.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.GridIndexNosrt
                End Get
            End Property

#End Region

#Region "Row"

            ''' <summary>
            ''' Typed row. Every property reads and writes through the column fields of its table,
            ''' found by casting _container, so the row must belong to a CUBEST03ST01Table.
            ''' </summary>
            Public Class CUBEST03ST01Row
                Inherits D.ModelRow

#Region "Constructor"

                Public Sub New(ByVal table As CUBEST03ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Properties"

                ''' <summary>
                ''' The key can be read and set here like any other column. CLASS_BER child rows are
                ''' found by matching their REFPKEY against this value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CUBEST03ST01Table).PKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CUBEST03ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CUBEST03ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CUBEST03ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CUBEST03ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CUBEST03ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CUBEST03ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CUBEST03ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CUBEST03ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CUBEST03ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Int32 through IDXColumn, the only integer column of the row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, CUBEST03ST01Table).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, CUBEST03ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Table-level CLASSCOMMENT. The view's CLASSCOMMENT column is bound to this same
                ''' column.
                ''' </summary>
                Public Property CLASSCOMMENT As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CUBEST03ST01Table).CLASSCOMMENTColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CUBEST03ST01Table).CLASSCOMMENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Looks up the CLASS_BER rows whose REFPKEY equals this row's PKEY through the
                ''' REFPKEY index and returns the first one. When none exists, it creates and adds a
                ''' new child, so even a plain read can add a row. For example, a parent with PKEY
                ''' "P1" and no children gets a new child with REFPKEY "P1" on the first read. If
                ''' several children match, only rowList(0) is ever used.
                ''' </summary>
                Public ReadOnly Property CLASS_BER_Row As CLASS_BERTable.CLASS_BERRow
                    Get
                        Dim mt As CLASS_BERTable = DirectCast(GetSafeChildTableProperties("CLASS_BER"), CLASS_BERTable)
                        Dim rowList As ModelRowCollection = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(Me.PKEY)
                        Dim child As CLASS_BERTable.CLASS_BERRow
                        If rowList.Count <> 0 Then
                            child = DirectCast(rowList(0), CLASS_BERTable.CLASS_BERRow)
                        Else
                            ' Goes through the child table's NewRow, so InitRow first fills PKEY
                            ' from the row identifier before the next line replaces it.
                            child = DirectCast(mt.NewRow(), CLASS_BERTable.CLASS_BERRow)
                            ' The child's key becomes a new GUID in "N" format, which is 32 hex
                            ' digits without hyphens, overriding the value InitRow assigned.
                            child.PKEY = System.Guid.NewGuid.ToString("N")

                            ' The link to the parent is set before AddRow, so the row enters the
                            ' child table already pointing at this parent.
                            child.REFPKEY = Me.PKEY
                            mt.AddRow(child)
                        End If
                        Return child
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the child row, creating the child row first if it is missing.
                ''' </summary>
                Public Property CLASS_BER As String
                    Get
                        Return CLASS_BER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = CLASS_BER_Row
                        ' Writes only when Compare.String reports a difference. For example, with
                        ' VALUEDB "A", setting "A" changes nothing. Setting "B" makes VALUEDB and
                        ' VALUE "B" and clears VALUE1 and VALUE2.
                        If Not Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE mirrors VALUEDB, so CLASS_BER_DESC returns the same text right
                            ' after a change.
                            row.VALUE = value
                            ' VALUE1 and VALUE2 (tagged ColFunction "ID" and "NODESDESC") are
                            ' reset so they no longer hold what was stored with the previous
                            ' VALUEDB.
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the CLASS_BER setter keeps equal to VALUEDB. Like every use
                ''' of CLASS_BER_Row, reading it can add a child row.
                ''' </summary>
                Public ReadOnly Property CLASS_BER_DESC As String
                    Get
                        Return CLASS_BER_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

#End Region

        End Class
#End Region

#Region "Table"

        ''' <summary>
        ''' Child table, keyed by PKEY and linked to its parent row through REFPKEY. Its columns
        ''' feed the CLASS_BER_* view columns.
        ''' </summary>
        Public Class CLASS_BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent row's PKEY. CLASS_BER_Row searches the index on this column to find
            ''' a parent's child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")


#End Region


#Region "Constructors"

            ''' <summary>
            ''' Used only by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CLASS_BER")
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Receives the CUBEST03ST01 table as its parent. It creates no child tables of its own
            ''' before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As CUBEST03ST01Table)
                MyBase.New("CLASS_BER", parentTable)
                AddColumns()


                InitClass()
            End Sub

            Public Overrides Function Clone() As D.ModelTable
                Return InitClone(New CLASS_BERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' Only VALUE1 and VALUE2 carry a ColFunction extended property, and each is set
                ' right after its column is added.
                VALUE1Column.ExtendedProperties("ColFunction") = "ID"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "NODESDESC"
            End Sub


            ''' <summary>
            ''' Initialize a new Row
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As D.ModelRow) As D.ModelRow
                ' Same key seeding as the parent table. CLASS_BER_Row then overwrites this PKEY
                ' with a GUID for rows it creates.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Create a new row instance
            ''' </summary>
            Public Overrides Function NewRow() As D.ModelRowBase
                ' Called by CLASS_BER_Row whenever a parent has no child yet.
                Return InitRow(New CLASS_BERRow(Me))
            End Function

#End Region

#Region "Properties"

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CLASS_BERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.GridKnotNosrt
                End Get
            End Property

#End Region

#Region "Row"

            ''' <summary>
            ''' Typed child row. Its accessors cast _container to CLASS_BERTable, so the row must
            ''' belong to that table.
            ''' </summary>
            Public Class CLASS_BERRow
                Inherits D.ModelRow

#Region "Constructor"

                Public Sub New(ByVal table As CLASS_BERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Properties"

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).PKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).REFPKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, CLASS_BERTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, CLASS_BERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is written together with VALUEDB by the parent row's CLASS_BER setter, and
                ''' CLASS_BER_DESC reads it back.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEFICColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value CUBEST03ST01Row.CLASS_BER reads, and it decides whether
                ''' that setter changes anything.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEDBColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Cleared by the parent's CLASS_BER setter whenever VALUEDB changes, as is VALUE2.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUE1Column)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUE2Column)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, CLASS_BERTable).VALUE2Column, value)
                    End Set
                End Property


#End Region

            End Class

#End Region

        End Class
#End Region

        ''' <summary>
        ''' Represents a row in CUBEST03ST01View
        ''' </summary>
        Partial Public Class CUBEST03ST01RowView
            Inherits D.ModelRowView

#Region "Properties"


            ''' <summary>
            ''' Each row view property goes through the matching view column field. _container must
            ''' be a CUBEST03ST01View whose columns have been created.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSCOMMENT")>
            Public Property CLASSCOMMENT As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASSCOMMENTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASSCOMMENTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "CLASS_BER_DESC", the name of the table row property that returns the
            ''' same VALUE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASS_BER_DESC")>
            Public Property CLASS_BER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUE1")>
            Public Property CLASS_BER_VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUE2")>
            Public Property CLASS_BER_VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUE2Column, value)
                End Set
            End Property


            ''' <summary>
            ''' Displayed as "CLASS_BER", the name of the table row property that returns VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASS_BER")>
            Public Property CLASS_BER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only through the single VALUEDB view column. It does not itself copy
                    ' the value to VALUE or clear VALUE1 and VALUE2, as CUBEST03ST01Row.CLASS_BER
                    ' does.
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEDBColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("CLASS_BER_VALUEFIC")>
            Public Property CLASS_BER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEFICColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("CLASS_BER_VALUEINFOCONDPARAM")>
            Public Property CLASS_BER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("CLASS_BER_VALUEQMODE")>
            Public Property CLASS_BER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, CUBEST03ST01View).CLASS_BER_VALUEQMODEColumn, value)
                End Set
            End Property


#End Region

        End Class

    End Class

End Namespace

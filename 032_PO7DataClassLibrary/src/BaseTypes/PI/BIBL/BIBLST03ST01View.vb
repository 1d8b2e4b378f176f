' Defines a two-level in-memory data model and a flat view over it. BIBLST03ST01Table holds rows
' keyed by PKEY, and the relation BIBLST03ST01_CLASS_BER links each of them to rows of the child
' CLASS_BERTable whose REFPKEY equals that PKEY. BIBLST03ST01View, named CLASSELEMENTS, builds
' view columns that map onto CLASSCOMMENT of the main table and onto the value columns of
' CLASS_BER, and wraps each inner row in a BIBLST03ST01RowView that reads and writes through those
' columns. On the table side, a BIBLST03ST01Row reaches its CLASS_BER row lazily, creating one on
' first access, and its CLASS_BER setter keeps VALUEDB and VALUE equal while clearing VALUE1 and
' VALUE2.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.PI.BIBL
    ''' <summary>
    ''' View over BIBLST03ST01 rows that shows, side by side, the row's own comment and the values
    ''' of its CLASS_BER child row; the column mapping is built in CreateColumns and each row is
    ''' presented as a BIBLST03ST01RowView.
    ''' </summary>
    Public Class BIBLST03ST01View
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Typed view columns, one per displayed field; each stays Nothing until CreateColumns
        ''' assigns it, so the public column properties and the row view accessors depend on
        ''' CreateColumns having run first.
        ''' </summary>
        Protected _CLASSCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor passes the same view name, CLASSELEMENTS; this one builds the view
        ''' directly over a table, with no parent row to filter by.
        ''' </summary>
        Sub New(ByVal mt As BIBLST03ST01Table)
            MyBase.New("CLASSELEMENTS", mt)
        End Sub
        ''' <summary>
        ''' The parent-row constructors cover both row views and raw table rows, at the BIBLST03
        ''' level and at this level; CreateView below picks one of them by the runtime type of the
        ''' parent row.
        ''' </summary>
        Sub New(ByVal parentRow As BIBLST03View.BIBLST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub
        Sub New(ByVal parentRow As BIBLST03View.BIBLST03Table.BIBLST03Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub
        Sub New(ByVal parentRow As BIBLST03ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub
        Sub New(ByVal parentRow As BIBLST03ST01Table.BIBLST03ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the view columns by mapping each view column name onto a source column of either
        ''' the BIBLST03ST01 table or its CLASS_BER child table, then registers each column with the
        ''' view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Both tables are looked up by name; DirectCast throws InvalidCastException if the
            ' entry registered under that name is of another table type.
            Dim st01Table As BIBLST03ST01Table = DirectCast(MyBase._tables.Value("BIBLST03ST01"), BIBLST03ST01Table)
            Dim classBerTable As CLASS_BERTable = DirectCast(MyBase._tables.Value("CLASS_BER"), CLASS_BERTable)
            ' Only CLASSCOMMENT comes from the main table; all the other view columns are prefixed
            ' CLASS_BER_ and read from the child table, so the view presents one CLASS_BER row's
            ' values beside each main row.
            _CLASSCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSCOMMENT", st01Table.CLASSCOMMENTColumn, Nothing, Nothing)
            MyBase.Columns.Add(_CLASSCOMMENTColumn)
            ' The view column names here must match the DisplayName-independent properties on
            ' BIBLST03ST01RowView, which fetch these same fields through the public column
            ' properties.
            _CLASS_BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUE", classBerTable.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUEColumn)
            _CLASS_BER_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUE1", classBerTable.VALUE1Column, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUE1Column)
            _CLASS_BER_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUE2", classBerTable.VALUE2Column, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUE2Column)
            _CLASS_BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEDB", classBerTable.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUEDBColumn)
            _CLASS_BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEFIC", classBerTable.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUEFICColumn)
            _CLASS_BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEINFOCONDPARAM", classBerTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUEINFOCONDPARAMColumn)
            _CLASS_BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEQMODE", classBerTable.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_CLASS_BER_VALUEQMODEColumn)
        End Sub

        Public ReadOnly Property CLASSCOMMENTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASSCOMMENTColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CLASS_BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in the row view type; the DirectCast means the inner row must be a
        ''' BIBLST03ST01Row, so rows from any other table raise InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLST03ST01RowView(Me, DirectCast(innerRow, BIBLST03ST01Table.BIBLST03ST01Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so code that checks RowType sees the actual
        ''' row view class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLST03ST01RowView)
            End Get
        End Property


        ''' <summary>
        ''' Main table of the model: seven columns with PKEY as the only primary-key column, plus
        ''' the child CLASS_BER table and the relation to it when built with a parent table.
        ''' </summary>
        Public Class BIBLST03ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly CLASSCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone: it creates and adds the columns but neither
            ''' creates the CLASS_BER child table nor the relation, which only the parent-table
            ''' constructor does.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBLST03ST01")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                ' IDX is the only Integer column; it is given 0 where every string column gets
                ' Nothing.
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                CLASSCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CLASSCOMMENT", Nothing)

                AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Full form used when the table sits below a BIBLST03Table: columns first, then the
            ''' child table, then the relation, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLST03View.BIBLST03Table)
                MyBase.New("BIBLST03ST01", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                CLASSCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CLASSCOMMENT", Nothing)
                AddColumns()
                ' Must run before CreateRelation, because the relation looks up the REFPKEY column
                ' of the CLASS_BER table by name and that table only exists once this call has
                ' built it.
                CreateChildTables()

                ' Links each row's PKEY to the REFPKEY of CLASS_BER rows;
                ' BIBLST03ST01Row.CLASS_BER_Row relies on this pairing when it searches the
                ' REFPKEY index with its own PKEY.
                CreateRelation("BIBLST03ST01_CLASS_BER", Me.Columns.Column("PKEY"), Me.Column("CLASS_BER", "REFPKEY"), True)


                Me.InitClass()
            End Sub


            ''' <summary>
            ''' The clone comes from the protected constructor, so it gets the same columns, and
            ''' InitClone works on it; the constructor itself adds no child table or relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST03ST01Table)
            End Function

            ''' <summary>
            ''' Adds the column objects created by the constructor; both constructors call this
            ''' after assigning every column field, since adding a field still Nothing would add no
            ''' usable column.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(CLASSCOMMENTColumn)

            End Sub
            ''' <summary>
            ''' The new CLASS_BERTable is kept in no field here; later code reaches it only by the
            ''' name CLASS_BER, through the relation and GetSafeChildTableProperties.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim childTable As CLASS_BERTable = New CLASS_BERTable(Me)

            End Sub

            ''' <summary>
            ''' Chooses a view constructor by the runtime type of the parent row: no parent gives a
            ''' view over the whole table, the four known row and row view types get a
            ''' parent-filtered view, and any other type is left to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST03ST01View(Me)
                ElseIf TypeOf parentRow Is BIBLST03View.BIBLST03RowView Then
                    Return New BIBLST03ST01View(DirectCast(parentRow, BIBLST03View.BIBLST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST03View.BIBLST03Table.BIBLST03Row Then
                    Return New BIBLST03ST01View(DirectCast(parentRow, BIBLST03View.BIBLST03Table.BIBLST03Row), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST03ST01RowView Then
                    Return New BIBLST03ST01View(DirectCast(parentRow, BIBLST03ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST03ST01Table.BIBLST03ST01Row Then
                    Return New BIBLST03ST01View(DirectCast(parentRow, BIBLST03ST01Table.BIBLST03ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds the primary-key column with the row's RowIdentifier so every new row has a key
            ''' before any caller assigns one.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' New rows always go through InitRow, so a fresh BIBLST03ST01Row already carries its
            ''' RowIdentifier as PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BIBLST03ST01Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLST03ST01Row)
                End Get
            End Property


            ''' <summary>
            ''' Kind reported for the main table; CLASS_BERTable reports BasisTabelleZiel instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind


                Get
                    Return PatConstants.enumTableKind.BasisTabelleLangText
                End Get
            End Property


            ''' <summary>
            ''' Typed row of the main table: plain accessors over the table's columns, plus the
            ''' CLASS_BER properties that go through the single child CLASS_BER row.
            ''' </summary>
            Public Class BIBLST03ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BIBLST03ST01Table)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Each accessor casts the owning container to BIBLST03ST01Table to reach its
                ''' column field, so these rows work only inside that table type.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).PKEYColumn, value)
                    End Set
                End Property


                Public Property USERDATZUIDBER() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property


                Public Property USERDATAENIDBER() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property


                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEYMAIN() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer accessor; a new row's IDX holds whatever the IDX column gives it, which
                ''' is set up with 0 rather than Nothing.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).IDXColumn, value)
                    End Set
                End Property


                Public Property CLASSCOMMENT() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, BIBLST03ST01Table).CLASSCOMMENTColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, BIBLST03ST01Table).CLASSCOMMENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the CLASS_BER row linked to this row, creating it when none exists, so
                ''' even reading this property can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property CLASS_BER_Row As CLASS_BERTable.CLASS_BERRow
                    Get


                        ' The child table is found by name at each access; nothing is cached on
                        ' the row.
                        Dim _CLASS_BERTable As CLASS_BERTable = DirectCast(Me.GetSafeChildTableProperties("CLASS_BER"), CLASS_BERTable)

                        ' Looks up the REFPKEY index of the child table with this row's PKEY; if
                        ' PKEY is changed after a child row was created, the old child no longer
                        ' matches and a new one gets created on the next access.
                        Dim _rows As ObroFen.Data.Collections.ModelRowCollection = _CLASS_BERTable.IndexContainer.GetIndex(_CLASS_BERTable.REFPKEYColumn).Rows(Me.PKEY)
                        If Not _rows.Count = 0 Then
                            ' When several child rows share this REFPKEY, only the first one the
                            ' index returns is used and the rest are ignored.
                            Return DirectCast(_rows(0), CLASS_BERTable.CLASS_BERRow)
                        Else
                            ' NewRow runs InitRow, which puts the RowIdentifier into PKEY, and the
                            ' next line then replaces that key with a fresh GUID.
                            Dim addedRow As CLASS_BERTable.CLASS_BERRow = DirectCast(_CLASS_BERTable.NewRow, CLASS_BERTable.CLASS_BERRow)
                            ' Format N yields 32 hexadecimal digits with no hyphens or braces.
                            addedRow.PKEY = Guid.NewGuid.ToString("N")
                            addedRow.REFPKEY = Me.PKEY
                            ' After AddRow the new row is in the REFPKEY index, so the next access
                            ' finds it instead of creating a second one.
                            _CLASS_BERTable.AddRow(addedRow)
                            Return addedRow
                        End If


                    End Get
                End Property

                ''' <summary>
                ''' Stored value of the child row; reading it goes through CLASS_BER_Row and so may
                ''' create the child row first.
                ''' </summary>
                Public Property CLASS_BER() As String
                    Get
                        Return CLASS_BER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)


                        ' Fetched once into a local so the comparison and all four assignments act
                        ' on the same child row without repeating the lookup.
                        Dim _CLASS_BERRow As CLASS_BERTable.CLASS_BERRow = CLASS_BER_Row
                        ' Writes happen only when the comparison reports a change. Example:
                        ' VALUEDB is A, VALUE1 and VALUE2 hold data; setting B gives VALUEDB B,
                        ' VALUE B and clears VALUE1 and VALUE2, while setting A again leaves all
                        ' four untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(_CLASS_BERRow.VALUEDB, value) Then
                            _CLASS_BERRow.VALUEDB = value
                            _CLASS_BERRow.VALUE = value
                            ' VALUE1 and VALUE2 are cleared so they never keep data that belonged
                            ' to the earlier stored value.
                            _CLASS_BERRow.VALUE1 = Nothing
                            _CLASS_BERRow.VALUE2 = Nothing
                        End If

                    End Set
                End Property


                ''' <summary>
                ''' Read-only text of the child row; after a set through CLASS_BER it equals the
                ''' stored value until VALUE is written directly on the child row.
                ''' </summary>
                Public ReadOnly Property CLASS_BER_DESC() As String
                    Get
                        Return CLASS_BER_Row.VALUE
                    End Get
                End Property

            End Class
        End Class


        ''' <summary>
        ''' Child table holding the value rows, each pointing back to a BIBLST03ST01 row through
        ''' REFPKEY; it has no child tables or relations of its own.
        ''' </summary>
        Public Class CLASS_BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone; it builds the same columns as the parent-table
            ''' constructor, only without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CLASS_BER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
                AddColumns()

                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Used by BIBLST03ST01Table.CreateChildTables, which passes the new main table as
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLST03ST01Table)
                MyBase.New("CLASS_BER", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
                AddColumns()



                Me.InitClass()
            End Sub


            ''' <summary>
            ''' The clone is built from the protected constructor, which has the same columns, then
            ''' handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CLASS_BERTable)
            End Function

            ''' <summary>
            ''' VALUE1 and VALUE2 are tagged with a ColFunction extended property after being added;
            ''' code elsewhere that reads ExtendedProperties can tell them apart by these tags.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
                VALUE1Column.ExtendedProperties("ColFunction") = "ID"
                Me.Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "NODESDESC"

            End Sub

            ''' <summary>
            ''' Same key seeding as the main table: the primary-key column starts as the row's
            ''' RowIdentifier; CLASS_BER_Row then overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' New rows always pass through InitRow, so callers get a row that already has a key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New CLASS_BERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CLASS_BERRow)
                End Get
            End Property


            ''' <summary>
            ''' Kind reported for the child table; the main table reports BasisTabelleLangText.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind


                Get
                    Return PatConstants.enumTableKind.BasisTabelleZiel
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the child table; its accessors cast the container to CLASS_BERTable, so
            ''' they work only inside that table type.
            ''' </summary>
            Public Class CLASS_BERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CLASS_BERTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' PKEY is the row's own key; rows made by BIBLST03ST01Row.CLASS_BER_Row get a
                ''' 32-digit GUID here.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Holds the PKEY of the owning BIBLST03ST01 row; the REFPKEY index of this table
                ''' is searched by that value.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Stored value written by BIBLST03ST01Row.CLASS_BER, which also copies it into
                ''' VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUEDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Cleared together with VALUE2 whenever BIBLST03ST01Row.CLASS_BER stores a
                ''' different value.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUE1Column, value)
                    End Set
                End Property


                Public Property VALUE2() As String
                    Get
                        Return MyBase.Get(DirectCast(Me._container, CLASS_BERTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(Me._container, CLASS_BERTable).VALUE2Column, value)
                    End Set
                End Property

            End Class
        End Class


        Partial Public Class BIBLST03ST01RowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' Each property below reads and writes through a view column taken from the owning
            ''' BIBLST03ST01View, so the view must have run CreateColumns before these are used.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSCOMMENT")>
            Public Property CLASSCOMMENT() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASSCOMMENTColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASSCOMMENTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Shown under the display name CLASS_BER_DESC, matching the table row property of that
            ''' name, which also returns the child's VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASS_BER_DESC")>
            Public Property CLASS_BER_VALUE() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUE1")>
            Public Property CLASS_BER_VALUE1() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUE2")>
            Public Property CLASS_BER_VALUE2() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the display name CLASS_BER, matching the table row property that returns
            ''' the child's VALUEDB; here it is set through the view column, so it does not also
            ''' update VALUE or clear VALUE1 and VALUE2.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASS_BER")>
            Public Property CLASS_BER_VALUEDB() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUEFIC")>
            Public Property CLASS_BER_VALUEFIC() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUEINFOCONDPARAM")>
            Public Property CLASS_BER_VALUEINFOCONDPARAM() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CLASS_BER_VALUEQMODE")>
            Public Property CLASS_BER_VALUEQMODE() As String

                Get
                    Return MyBase.Get(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BIBLST03ST01View).CLASS_BER_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class
    End Class


End Namespace

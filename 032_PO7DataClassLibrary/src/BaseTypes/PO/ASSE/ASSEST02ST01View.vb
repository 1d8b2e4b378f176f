' Defines a two-table data model and a flat view over it, in which each ASSEST02ST01 row is paired
' with a partner row in the child table CLASS_BER whose REFPKEY holds the parent's PKEY.
' ASSEST02ST01Table first builds its columns, then creates the CLASS_BER child table, then the
' relation between them. CLASS_BERTable holds the partner's value columns. ASSEST02ST01View, named
' CLASSELEMENTS, joins the parent's CLASSCOMMENT with seven CLASS_BER columns, and
' ASSEST02ST01RowView exposes them as typed, display-named properties. The parent row's
' CLASS_BER_Row getter creates the partner row on first access, so merely reading a partner value
' can add a row to CLASS_BER.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PO.ASSE
Imports ObroFen.Common.CommonFunctions.Compare
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports StringHlp

Namespace BaseTypes.PO.ASSE
    ''' <summary>
    ''' Flat view: CreateColumns maps each view column onto a column of either the ASSEST02ST01 or
    ''' the CLASS_BER table, so one view row shows a parent value together with its partner's
    ''' values, and NewRow wraps each inner row as an ASSEST02ST01RowView.
    ''' </summary>
    Public Class ASSEST02ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Backing fields for the view columns, assigned only in CreateColumns; until CreateColumns
        ''' has run they are Nothing, and so are the matching read-only properties below.
        ''' </summary>
        Protected _CLASSCOMMENTColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUE1Column As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUE2Column As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CLASS_BER_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view directly over a table with no parent row; CreateView uses this when it
        ''' gets no parent row. Every constructor passes the same view name, CLASSELEMENTS.
        ''' </summary>
        Public Sub New(ByVal mt As ASSEST02ST01Table)
            MyBase.New("CLASSELEMENTS", mt)
        End Sub
        ''' <summary>
        ''' This and the three constructors below build a view tied to a parent row through the
        ''' given relation; they differ only in the parent's static type, which lets CreateView hand
        ''' over each of its four accepted row kinds after a single cast.
        ''' </summary>
        Public Sub New(ByVal parentRow As ASSEST02View.ASSEST02RowView, ByVal relation As ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST02View.ASSEST02Table.ASSEST02Row, ByVal relation As ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST02ST01RowView, ByVal relation As ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ASSEST02ST01Table.ASSEST02ST01Row, ByVal relation As ModelRelation)
            MyBase.New("CLASSELEMENTS", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Both source tables are looked up by name in _tables, so these names must match the names
        ''' the table constructors pass to their base class (ASSEST02ST01 and CLASS_BER); DirectCast
        ''' throws InvalidCastException if the entry under that name has another type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim mtASSEST02ST01 As ASSEST02ST01Table = DirectCast(_tables("ASSEST02ST01"), ASSEST02ST01Table)
            Dim mtCLASS_BER As CLASS_BERTable = DirectCast(_tables("CLASS_BER"), CLASS_BERTable)

            ' Each view column gets its own name and points at one source-table column; the
            ' CLASS_BER_ prefix keeps partner columns apart from parent ones, so the view's
            ' CLASS_BER_VALUEDB, for example, reads CLASS_BER.VALUEDB. The order of the Add calls
            ' is the view's column order.
            _CLASSCOMMENTColumn = New ModelColumn(Of String, String)("CLASSCOMMENT", mtASSEST02ST01.CLASSCOMMENTColumn)
            Me.Columns.Add(_CLASSCOMMENTColumn)

            _CLASS_BER_VALUEColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUE", mtCLASS_BER.VALUEColumn)
            Me.Columns.Add(_CLASS_BER_VALUEColumn)

            _CLASS_BER_VALUE1Column = New ModelColumn(Of String, String)("CLASS_BER_VALUE1", mtCLASS_BER.VALUE1Column)
            Me.Columns.Add(_CLASS_BER_VALUE1Column)

            _CLASS_BER_VALUE2Column = New ModelColumn(Of String, String)("CLASS_BER_VALUE2", mtCLASS_BER.VALUE2Column)
            Me.Columns.Add(_CLASS_BER_VALUE2Column)

            _CLASS_BER_VALUEDBColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEDB", mtCLASS_BER.VALUEDBColumn)
            Me.Columns.Add(_CLASS_BER_VALUEDBColumn)

            _CLASS_BER_VALUEFICColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEFIC", mtCLASS_BER.VALUEFICColumn)
            Me.Columns.Add(_CLASS_BER_VALUEFICColumn)

            _CLASS_BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEINFOCONDPARAM", mtCLASS_BER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_CLASS_BER_VALUEINFOCONDPARAMColumn)

            _CLASS_BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEQMODE", mtCLASS_BER.VALUEQMODEColumn)
            Me.Columns.Add(_CLASS_BER_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the columns made in CreateColumns; ASSEST02ST01RowView reads and
        ''' writes its values through them.
        ''' </summary>
        Public ReadOnly Property CLASSCOMMENTColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSCOMMENTColumn
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property CLASS_BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASS_BER_VALUEQMODEColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps an inner table row in the typed row view; DirectCast throws InvalidCastException
        ''' if the inner row is not an ASSEST02ST01Row, so this view can only sit over
        ''' ASSEST02ST01Table rows.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ASSEST02ST01RowView(Me, DirectCast(innerRow, ASSEST02ST01Table.ASSEST02ST01Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so RowType and NewRow must be changed
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ASSEST02ST01RowView)
            End Get
        End Property



        ''' <summary>
        ''' Parent table of the pair: it holds the main record columns and, when built under a
        ''' parent table, owns the CLASS_BER child table and the relation to it.
        ''' </summary>
        Public Class ASSEST02ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Columns are ReadOnly fields set once in a constructor; row properties and
            ''' CreateColumns reach them through these fields rather than by name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly CLASSCOMMENTColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Protected constructor used by Clone: it adds the seven columns but calls neither
            ''' CreateChildTables nor CreateRelation, so nothing here builds the CLASS_BER child
            ''' table or the relation for the copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ASSEST02ST01")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                CLASSCOMMENTColumn = New ModelColumn(Of String)("CLASSCOMMENT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor under an ASSEST02 parent table. The order matters: CreateRelation
            ''' looks up this table's PKEY column and the child's REFPKEY column, and those exist
            ''' only after AddColumns and CreateChildTables have run; InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal parentTable As ASSEST02View.ASSEST02Table)
                MyBase.New("ASSEST02ST01", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                CLASSCOMMENTColumn = New ModelColumn(Of String)("CLASSCOMMENT")
                AddColumns()
                CreateChildTables()
                ' Links PKEY here to CLASS_BER.REFPKEY; the child column is found through the
                ' table name CLASS_BER, which must match the name CLASS_BERTable passes to its
                ' base constructor.
                CreateRelation("ASSEST02ST01_CLASS_BER", Me.Columns.Column("PKEY"), Me.Column("CLASS_BER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through InitClone onto a fresh instance made by the protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ASSEST02ST01Table)
            End Function

            ''' <summary>
            ''' Adds the column fields to Columns in a fixed order; both constructors call it only
            ''' after every field is assigned, since an earlier call would add Nothing.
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
            ''' Overridable so a derived table can supply other or extra child tables. The new
            ''' CLASS_BERTable is kept in no field; later code reaches it by the name CLASS_BER.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim mt1 = New CLASS_BERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the parent row's runtime type. No parent gives a view
            ''' over this table. The four row kinds of ASSEST02 and ASSEST02ST01 (table rows and row
            ''' views) each get the matching parent-row constructor. Any other row is left to the
            ''' base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ASSEST02ST01View(Me)
                ElseIf TypeOf parentRow Is ASSEST02View.ASSEST02RowView Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02View.ASSEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST02View.ASSEST02Table.ASSEST02Row Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02View.ASSEST02Table.ASSEST02Row), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST02ST01View.ASSEST02ST01RowView Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02ST01View.ASSEST02ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Every new row has its primary key set from its RowIdentifier before it is returned,
            ''' so a fresh row already carries a PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and runs it through InitRow; the row is not added to the table
            ''' here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ASSEST02ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ASSEST02ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as the FixedPartner kind, in contrast to the Child kind of
            ''' CLASS_BERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FixedPartner
                End Get
            End Property

            ''' <summary>
            ''' Typed row: each property casts the owning container to ASSEST02ST01Table and reads
            ''' or writes through that table's column field.
            ''' </summary>
            Public Class ASSEST02ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ASSEST02ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the key that CLASS_BER rows point at through REFPKEY. If it changes
                ''' after a partner row exists, that partner keeps the old REFPKEY, so CLASS_BER_Row
                ''' no longer finds it and creates a new one.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).PKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, ASSEST02ST01Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, ASSEST02ST01Table).USERDATZUIDBERColumn, Value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, ASSEST02ST01Table).USERDATAENIDBERColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, ASSEST02ST01Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, ASSEST02ST01Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        [Set](DirectCast(_container, ASSEST02ST01Table).IDXColumn, Value)
                    End Set
                End Property

                Public Property CLASSCOMMENT() As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02ST01Table).CLASSCOMMENTColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, ASSEST02ST01Table).CLASSCOMMENTColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Gets the partner row and creates it on first use. The CLASS_BER index on REFPKEY
                ''' is searched for this row's PKEY; if no row matches, a new one is made, keyed and
                ''' added. Reading this property can therefore change the child table.
                ''' </summary>
                Public ReadOnly Property CLASS_BER_Row() As CLASS_BERTable.CLASS_BERRow
                    Get
                        ' The child table is fetched by its name CLASS_BER and cast to
                        ' CLASS_BERTable, which ties this property to the table created in
                        ' CreateChildTables.
                        Dim mtCLASS_BER = DirectCast(GetSafeChildTableProperties("CLASS_BER"), CLASS_BERTable)
                        ' This is an index lookup rather than a scan, and its result may hold any
                        ' number of rows.
                        Dim Rows = mtCLASS_BER.IndexContainer.GetIndex(mtCLASS_BER.REFPKEYColumn).Rows(PKEY)
                        Dim result As CLASS_BERTable.CLASS_BERRow
                        If Rows.Count <> 0 Then
                            ' When several rows match, only the first is used.
                            result = DirectCast(Rows(0), CLASS_BERTable.CLASS_BERRow)
                        Else
                            result = DirectCast(mtCLASS_BER.NewRow, CLASS_BERTable.CLASS_BERRow)
                            ' A new GUID in N format (32 hex digits, no hyphens) replaces the key
                            ' that InitRow set from RowIdentifier.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow so that the new row is tied to this
                            ' parent and a later lookup on the same PKEY can find it.
                            result.REFPKEY() = Me.PKEY
                            ' The row is added to the child table before it is returned, so the
                            ' caller always gets a row that already belongs there.
                            mtCLASS_BER.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Partner's stored value: reading returns VALUEDB, and writing stores the new
                ''' value into both VALUEDB and VALUE. Both directions go through CLASS_BER_Row, so
                ''' even a read adds a partner row when none exists.
                ''' </summary>
                Public Property CLASS_BER As String
                    Get
                        Return CLASS_BER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        ' The partner row is fetched once, so the comparison and every write act
                        ' on the same row.
                        Dim rowCLASS_BER = CLASS_BER_Row
                        ' Writes happen only when Compare.String reports that the old and new
                        ' values differ, so assigning the value already stored leaves VALUE and
                        ' VALUE1 to VALUE3 as they were. Example: with VALUEDB = A, setting A
                        ' changes nothing, while setting B gives VALUEDB = B, VALUE = B and
                        ' VALUE1, VALUE2, VALUE3 = Nothing.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(rowCLASS_BER.VALUEDB, Value) Then
                            rowCLASS_BER.VALUEDB = Value
                            rowCLASS_BER.VALUE = Value
                            rowCLASS_BER.VALUE1 = Nothing
                            rowCLASS_BER.VALUE2 = Nothing
                            rowCLASS_BER.VALUE3 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Read-only text from the partner's VALUE column; after a CLASS_BER write that
                ''' changes the value, it equals the written value until something else sets VALUE.
                ''' </summary>
                Public ReadOnly Property CLASS_BER_DESC() As String
                    Get
                        Return CLASS_BER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table holding the partner values for ASSEST02ST01 rows; REFPKEY carries the owning
        ''' row's PKEY, and the relation to it is created by the parent table, not here.
        ''' </summary>
        Public Class CLASS_BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            ''' <summary>
            ''' Protected constructor used by Clone; it builds the same eleven columns without a
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CLASS_BER")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor under an ASSEST02ST01Table; unlike its parent, it creates no child
            ''' tables or relations, only the columns.
            ''' </summary>
            Public Sub New(ByVal parentTable As ASSEST02ST01Table)
                MyBase.New("CLASS_BER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CLASS_BERTable)
            End Function

            ''' <summary>
            ''' The order of these Add calls is the table's column order.
            ''' </summary>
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
                Columns.Add(VALUE2Column)
                ' Tags VALUE2Column with the extended property ColFunction = NODESDESC. It is the
                ' only column in this model given that property, and VALUE2 is also one of the
                ' values the parent's CLASS_BER setter clears.
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "NODESDESC"
                Columns.Add(VALUE3Column)
            End Sub

            ''' <summary>
            ''' Same rule as the parent table: a new row's primary key starts as its RowIdentifier,
            ''' and ASSEST02ST01Row.CLASS_BER_Row then overwrites it with a GUID for the partner
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a typed row without adding it; callers such as CLASS_BER_Row
            ''' add it themselves with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CLASS_BERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CLASS_BERRow)
                End Get
            End Property

            ''' <summary>
            ''' Child kind, in contrast to the FixedPartner parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row over CLASS_BERTable; every property goes through the matching column field
            ''' of the owning table.
            ''' </summary>
            Public Class CLASS_BERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CLASS_BERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the owning ASSEST02ST01 row's PKEY, and the parent finds its
                ''' partner by looking up this column in an index.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        [Set](DirectCast(_container, CLASS_BERTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what the parent exposes as CLASS_BER_DESC and what the view shows as
                ''' CLASS_BER_VALUE.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what the parent's CLASS_BER property returns and what it compares
                ''' against before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUEDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE3 are reset to Nothing whenever the parent's CLASS_BER setter
                ''' stores a different value.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUE1Column)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUE1Column, Value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUE2Column)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUE2Column, Value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](DirectCast(_container, CLASS_BERTable).VALUE3Column)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, CLASS_BERTable).VALUE3Column, Value)
                    End Set
                End Property

            End Class

        End Class


        Partial Public Class ASSEST02ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that bound controls show. Each property reads and writes
            ''' through the view column of the same role, taken from the container cast to
            ''' ASSEST02ST01View.
            ''' </summary>
            <DisplayName("CLASSCOMMENT")> _
            Public Property CLASSCOMMENT() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASSCOMMENTColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASSCOMMENTColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The label is CLASS_BER_DESC, not the property name, which matches the parent row
            ''' property that also reads CLASS_BER.VALUE.
            ''' </summary>
            <DisplayName("CLASS_BER_DESC")> _
            Public Property CLASS_BER_VALUE() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("CLASS_BER_VALUE1")> _
            Public Property CLASS_BER_VALUE1() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUE1Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE2 is the column that CLASS_BERTable tags with ColFunction = NODESDESC.
            ''' </summary>
            <DisplayName("CLASS_BER_VALUE2")> _
            Public Property CLASS_BER_VALUE2() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUE2Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The label is CLASS_BER, the name of the parent row property that reads the same
            ''' VALUEDB column.
            ''' </summary>
            <DisplayName("CLASS_BER")> _
            Public Property CLASS_BER_VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEDBColumn, Value)
                End Set
            End Property

            <DisplayName("CLASS_BER_VALUEFIC")> _
            Public Property CLASS_BER_VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("CLASS_BER_VALUEINFOCONDPARAM")> _
            Public Property CLASS_BER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The view has no column for CLASS_BER.VALUE3, so that value can only be reached
            ''' through the table rows.
            ''' </summary>
            <DisplayName("CLASS_BER_VALUEQMODE")> _
            Public Property CLASS_BER_VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(Me._container, ASSEST02ST01View).CLASS_BER_VALUEQMODEColumn, Value)
                End Set
            End Property

        End Class

    End Class


End Namespace

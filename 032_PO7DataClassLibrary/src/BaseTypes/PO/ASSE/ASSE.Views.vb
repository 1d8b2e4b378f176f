Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports PatConstants

Namespace BaseTypes.PO.ASSE

    ''' <summary>
    ''' This view flattens the two child tables into ten bindable columns, five from ADRSFUNCTION
    ''' and five from ADRSID. Each value comes from the child row whose REFPKEY equals the ASSEST01
    ''' row's PKEY. Every constructor passes the same name, "ASSE_ASSEST01", to ModelView.
    ''' </summary>
    Public Class ASSEST01View
        Inherits ObroFen.Data.Specialized.ModelView

        '''<summary>Bound to ADRSFUNCTION.VALUE</summary>
        Protected _ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSFUNCTION.VALUEFIC</summary>
        Protected _ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSFUNCTION.VALUEQMODE</summary>
        Protected _ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSFUNCTION.VALUEINFOCONDPARAM</summary>
        Protected _ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSFUNCTION.VALUEDB</summary>
        Protected _ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSID.VALUE</summary>
        Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSID.VALUEFIC</summary>
        Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSID.VALUEQMODE</summary>
        Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSID.VALUEINFOCONDPARAM</summary>
        Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        '''<summary>Bound to ADRSID.VALUEDB</summary>
        Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)

        ' Constructor without preset relation to another data container.
        ' mt: The model table this view is based on.
        Public Sub New(ByVal mt As ASSEST01Table)

            ' Basic inizialization of the ModelView object
            MyBase.New("ASSE_ASSEST01", mt)

        End Sub

        ' Constructor with preset relation to a parent RowView object
        ' parentRow: The parent RowView object this new View will be based on
        ' relation: The relation containing the detail table.
        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)

            ' Basic inizialization of the ModelView object
            MyBase.New("ASSE_ASSEST01", parentRow, relation)

        End Sub

        ' Constructor with preset relation to a parent Row object
        ' parentRow: The parent Row object this new View will be based on
        ' relation: The relation containing the detail table.
        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)

            ' Basic inizialization of the ModelView object
            MyBase.New("ASSE_ASSEST01", parentRow, relation)

        End Sub

        ' Constructor with preset relation to a parent RowView object
        ' parentRow: The parent RowView object this new View will be based on
        ' relation: The relation containing the detail table.
        Public Sub New(ByVal parentRow As ASSEST01RowView, ByVal relation As ModelRelation)

            ' Basic inizialization of the ModelView object
            MyBase.New("ASSE_ASSEST01", parentRow, relation)

        End Sub

        ' Constructor with preset relation to a parent Row object
        ' parentRow: The parent Row object this new View will be based on
        ' relation: The relation containing the detail table.
        Public Sub New(ByVal parentRow As ASSEST01Table.ASSEST01Row, ByVal relation As ModelRelation)

            ' Basic inizialization of the ModelView object
            MyBase.New("ASSE_ASSEST01", parentRow, relation)

        End Sub

        ' Load columns
        Protected Overrides Sub CreateColumns()
            ' The keys "ADRSFUNCTION" and "ADRSID" must equal the names the child tables pass to
            ' MyBase.New. DirectCast throws InvalidCastException if the entry under a key is not
            ' of the expected table type.
            Dim TBL_ADRSFUNCTION As ASSEST01View.ADRSFUNCTIONTable = _
                DirectCast(_tables.Value("ADRSFUNCTION"), ASSEST01View.ADRSFUNCTIONTable)
            Dim TBL_ADRSID As ASSEST01View.ADRSIDTable = _
                DirectCast(_tables.Value("ADRSID"), ASSEST01View.ADRSIDTable)

            ' View column names follow the pattern <child table>_<column>; for example,
            ' ADRSFUNCTION plus VALUE gives "ADRSFUNCTION_VALUE". ASSEST01RowView reaches these
            ' columns through the fields assigned here, so each field must be set before it is
            ' read.
            _ADRSFUNCTION_VALUEColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSFUNCTION_VALUE", _
              TBL_ADRSFUNCTION.VALUEColumn _
              )
            Me.Columns.Add(_ADRSFUNCTION_VALUEColumn)

            _ADRSFUNCTION_VALUEFICColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSFUNCTION_VALUEFIC", _
              TBL_ADRSFUNCTION.VALUEFICColumn _
              )
            Me.Columns.Add(_ADRSFUNCTION_VALUEFICColumn)

            _ADRSFUNCTION_VALUEQMODEColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSFUNCTION_VALUEQMODE", _
              TBL_ADRSFUNCTION.VALUEQMODEColumn _
              )
            Me.Columns.Add(_ADRSFUNCTION_VALUEQMODEColumn)

            _ADRSFUNCTION_VALUEINFOCONDPARAMColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSFUNCTION_VALUEINFOCONDPARAM", _
              TBL_ADRSFUNCTION.VALUEINFOCONDPARAMColumn _
              )
            Me.Columns.Add(_ADRSFUNCTION_VALUEINFOCONDPARAMColumn)

            _ADRSFUNCTION_VALUEDBColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSFUNCTION_VALUEDB", _
              TBL_ADRSFUNCTION.VALUEDBColumn _
              )
            Me.Columns.Add(_ADRSFUNCTION_VALUEDBColumn)

            ' The ADRSID block repeats the ADRSFUNCTION pattern on the ADRSID table fetched above,
            ' with the same five column names.
            _ADRSID_VALUEColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSID_VALUE", _
              TBL_ADRSID.VALUEColumn _
              )
            Me.Columns.Add(_ADRSID_VALUEColumn)

            _ADRSID_VALUEFICColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSID_VALUEFIC", _
              TBL_ADRSID.VALUEFICColumn _
              )
            Me.Columns.Add(_ADRSID_VALUEFICColumn)

            _ADRSID_VALUEQMODEColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSID_VALUEQMODE", _
              TBL_ADRSID.VALUEQMODEColumn _
              )
            Me.Columns.Add(_ADRSID_VALUEQMODEColumn)

            _ADRSID_VALUEINFOCONDPARAMColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSID_VALUEINFOCONDPARAM", _
              TBL_ADRSID.VALUEINFOCONDPARAMColumn _
              )
            Me.Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)

            _ADRSID_VALUEDBColumn = _
             New ModelColumn(Of System.String, System.String)( _
              "ADRSID_VALUEDB", _
              TBL_ADRSID.VALUEDBColumn _
              )
            Me.Columns.Add(_ADRSID_VALUEDBColumn)

        End Sub

        '''<summary>Gets the column for the column ADRSFUNCTION.VALUE.</summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSFUNCTION_VALUEColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSFUNCTION.VALUEFIC.</summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEFICColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSFUNCTION_VALUEFICColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSFUNCTION.VALUEQMODE.</summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEQMODEColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSFUNCTION_VALUEQMODEColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSFUNCTION.VALUEINFOCONDPARAM.</summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEINFOCONDPARAMColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSFUNCTION.VALUEDB.</summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEDBColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSFUNCTION_VALUEDBColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSID.VALUE.</summary>
        Public ReadOnly Property ADRSID_VALUEColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSID_VALUEColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSID.VALUEFIC.</summary>
        Public ReadOnly Property ADRSID_VALUEFICColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSID_VALUEFICColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSID.VALUEQMODE.</summary>
        Public ReadOnly Property ADRSID_VALUEQMODEColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSID_VALUEQMODEColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSID.VALUEINFOCONDPARAM.</summary>
        Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSID_VALUEINFOCONDPARAMColumn)
            End Get
        End Property

        '''<summary>Gets the column for the column ADRSID.VALUEDB.</summary>
        Public ReadOnly Property ADRSID_VALUEDBColumn() As  _
        ModelColumn(Of System.String, System.String)
            Get
                Return (_ADRSID_VALUEDBColumn)
            End Get
        End Property

        ' Create a new DataViewRow
        Protected Overrides Function NewRow( _
            ByVal innerRow As ModelRowBase _
        ) As ModelRowBase
            ' innerRow must be an ASSEST01Row; any other row type makes DirectCast throw
            ' InvalidCastException.
            Return New ASSEST01RowView(Me, DirectCast(innerRow, ASSEST01Table.ASSEST01Row))
        End Function

        '''<summary>Gets the type of the ROW object which is stored in this view</summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This must name the same type that NewRow creates, ASSEST01RowView.
                Return (GetType(ASSEST01RowView))
            End Get
        End Property


        '-------------------------------------------------
        'Introduced child tables:
        '(This describes how data on the subordinate data
        'tables can be accessed if the row on the Top table
        'is selected)
        '
        'Tables(ASSEST01,ADRSFUNCTION).Rule=ADRSFUNCTION.REFPKEY = ASSEST01.PKEY
        'Tables(ASSEST01,ADRSID).Rule=ADRSID.REFPKEY = ASSEST01.PKEY
        '-------------------------------------------------

#Region "Model Table"

        ''' <summary>
        ''' Lightweighted class representing ASSEST01.
        ''' </summary>
        Public Class ASSEST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>ASSEST01.PKEY</summary>
            Public ReadOnly PKEYColumn As _
            ModelColumn(Of System.String)

            '''<summary>ASSEST01.USERDATZUIDBER</summary>
            Public ReadOnly USERDATZUIDBERColumn As _
            ModelColumn(Of System.String)

            '''<summary>ASSEST01.USERDATAENIDBER</summary>
            Public ReadOnly USERDATAENIDBERColumn As _
            ModelColumn(Of System.String)

            '''<summary>ASSEST01.REFPKEY</summary>
            Public ReadOnly REFPKEYColumn As _
            ModelColumn(Of System.String)

            '''<summary>ASSEST01.REFPKEYMAIN</summary>
            Public ReadOnly REFPKEYMAINColumn As _
            ModelColumn(Of System.String)

            '''<summary>ASSEST01.IDX</summary>
            Public ReadOnly IDXColumn As _
            ModelColumn(Of System.Int32)

            ' Constructor without preset. Only for Clone functions.
            Protected Sub New()
                ' This builds the table with no parent, no child tables and no relations. The
                ' instance that Clone hands to InitClone therefore has no ADRSFUNCTION or ADRSID
                ' table of its own.
                MyBase.New("ASSEST01")

                'Fill column properties
                PKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "PKEY", _
                        Nothing)
                ' PKEY is the only column flagged as key. The public constructor uses it as the
                ' parent side of both relations.
                PKEYColumn.IsPKey = True

                ' Every column field is ReadOnly, so it can be assigned only in a constructor. A
                ' new column needs the same assignment in both constructors and a line in
                ' AddColumns; otherwise one constructor leaves the field Nothing.
                USERDATZUIDBERColumn = _
                    New ModelColumn(Of System.String)( _
                        "USERDATZUIDBER", _
                        Nothing)

                USERDATAENIDBERColumn = _
                    New ModelColumn(Of System.String)( _
                        "USERDATAENIDBER", _
                        Nothing)

                REFPKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEY", _
                        Nothing)

                REFPKEYMAINColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEYMAIN", _
                        Nothing)

                IDXColumn = _
                    New ModelColumn(Of System.Int32)( _
                        "IDX", _
                        Nothing)

                'Now register the columns on the table
                'so you know it in the whole class module,
                'also in the 'PROTECTED SUB NEW' part ...
                AddColumns()
                'Initialize internal mechanisms (AutoIncrement)
                InitClass()
                '(Declaration of relations are only possible
                'after the instanciation of all commonly used
                'table objects!!!)
            End Sub

            ' Constructor addinng the table to a parent table.
            ' parentTable: The table which will be the parent of this table
            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                ' The steps here run in a fixed order. Columns are assigned and registered first.
                ' CreateChildTables then builds ADRSFUNCTION and ADRSID with this table as parent.
                ' The relations are declared next, and InitClass runs last. The relation calls
                ' name child columns by table name, so they cannot move above CreateChildTables.
                MyBase.New("ASSEST01", parentTable)

                'Fill column properties
                PKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "PKEY", _
                        Nothing)
                PKEYColumn.IsPKey = True

                USERDATZUIDBERColumn = _
                    New ModelColumn(Of System.String)( _
                        "USERDATZUIDBER", _
                        Nothing)

                USERDATAENIDBERColumn = _
                    New ModelColumn(Of System.String)( _
                        "USERDATAENIDBER", _
                        Nothing)

                REFPKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEY", _
                        Nothing)

                REFPKEYMAINColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEYMAIN", _
                        Nothing)

                IDXColumn = _
                    New ModelColumn(Of System.Int32)( _
                        "IDX", _
                        Nothing)

                'Now register the columns on the table
                'so you know it in the whole class module,
                'also in the 'PROTECTED SUB NEW' part ...
                AddColumns()

                'Instanciate child tables
                CreateChildTables()

                'Then create relations to all child tables
                CreateRelation("ASSEST01_ADRSFUNCTION", Columns.Column("PKEY"), Column("ADRSFUNCTION", "REFPKEY"), True)
                ' The strings "ADRSFUNCTION" and "ADRSID" used here must match the names the child
                ' tables pass to MyBase.New. GetSafeChildTableProperties and CreateColumns look
                ' the tables up by the same strings.
                CreateRelation("ASSEST01_ADRSID", Columns.Column("PKEY"), Column("ADRSID", "REFPKEY"), True)

                'Initialize internal mechanisms (AutoIncrement)
                InitClass()
                '(Declaration of relations are only possible
                'after the instanciation of all commonly used
                'table objects!!!)
            End Sub

            ' Creates a new instance of the class, populated with the same data.
            ' Returns an exact copy of the class
            Overrides Public Function Clone() As ObroFen.Data.ModelTable
                ' Clone goes through the protected constructor, so the clone starts without a
                ' parent table.
                Return InitClone(New ASSEST01Table)
            End Function

            ' Adds all columns to the main object
            Protected Sub AddColumns()

                ' AddColumns registers the fields as they stand when it runs. Both constructors
                ' must therefore call it only after every column field has been assigned.
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)

            End Sub

            ' Create child tables inside the dataset
            Protected Overridable Sub CreateChildTables()

                ' CreateChildTables is Overridable and is called from the constructor. An override
                ' therefore runs before a derived class's own field initializers and constructor
                ' body. It must still create both tables, because the relations declared right
                ' after it refer to them.
                Dim functionTable As New ADRSFUNCTIONTable(Me)
                ' Neither local is kept in a field. Both tables are later fetched by name through
                ' the parent, e.g. GetSafeChildTableProperties("ADRSID").
                Dim idTable As New ADRSIDTable(Me)
            End Sub

            ' Create a new MpDataView object
            ' Returns a new MpDataView object
            Overrides Public Function CreateView( _
                ByVal parentRelation As ModelRelation, _
                parentRow As ModelRowBase _
                ) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                ' With no parent row, the view covers the whole table and parentRelation is
                ' ignored.
                If parentRow Is Nothing Then
                    result = New ASSEST01View(Me)
                ElseIf TypeOf (parentRow) Is ASSEView.ASSERowView Then
                    ' Parent rows from ASSE and from ASSEST01, whether given as Row or as RowView,
                    ' get a related ASSEST01View. Each branch casts to the exact type the matching
                    ' constructor expects.
                    result = New ASSEST01View(DirectCast(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is ASSEView.ASSETable.ASSERow Then
                    result = New ASSEST01View(DirectCast(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf TypeOf (parentRow) Is ASSEST01RowView Then
                    result = New ASSEST01View(DirectCast(parentRow, ASSEST01RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is ASSEST01Table.ASSEST01Row Then
                    result = New ASSEST01View(DirectCast(parentRow, ASSEST01Table.ASSEST01Row), parentRelation)
                Else
                    ' Any parent row type not listed above is passed to the base CreateView
                    ' unchanged.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result
            End Function

            ' Initializes a row with the primary key row.
            ' result: The row to be initialized
            ' Returns the initialized row
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Initialize the primary key column with the RowIdentifier
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ' Creates a new ASSEST01Row object.
            ' Returns the row that was created.
            Overrides Public Function NewRow() As ModelRowBase
                ' NewRow does not add the row to the table. Callers add it themselves, as
                ' ADRSFUNCTION_Row does with AddRow. Until then its PKEY holds the RowIdentifier
                ' written by InitRow.
                Return InitRow(New ASSEST01Row(Me))
            End Function

            ' Gets the type for the rows in this table.
            Overrides Public ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(ASSEST01Row))
                End Get
            End Property

            ' Defines in which procedure stage will the table be loaded
            Overrides Public ReadOnly Property TableKind() As enumTableKind
                Get
                    ' ASSEST01 reports Header, while its two child tables, ADRSFUNCTION and
                    ' ADRSID, report SubHeader.
                    Return enumTableKind.Header
                End Get
            End Property

            ''' <summary>
            ''' Lightweighted class representing a single record from ASSEST01.
            ''' </summary>
            Public Class ASSEST01Row
                Inherits ObroFen.Data.ModelRow

                ' Instanciates a new ASSEST01Row class addinng the row to a parent table
                ' table: The ASSEST01Table which will be the parent of this row
                Public Sub New(table As ASSEST01Table)
                    MyBase.New(table)

                End Sub

                ' Gets or sets the value of the PKEY column.
                Public Property PKEY As System.String
                    Get
                        ' _container must be an ASSEST01Table; DirectCast throws
                        ' InvalidCastException otherwise. The constructor's ASSEST01Table
                        ' parameter makes that the normal case for rows built here.
                        Return (Me.Get(DirectCast(_container, ASSEST01Table).PKEYColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ASSEST01Table).PKEYColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the USERDATZUIDBER column.
                Public Property USERDATZUIDBER As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ASSEST01Table).USERDATZUIDBERColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ASSEST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the USERDATAENIDBER column.
                Public Property USERDATAENIDBER As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ASSEST01Table).USERDATAENIDBERColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ASSEST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the REFPKEY column.
                Public Property REFPKEY As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ASSEST01Table).REFPKEYColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ASSEST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the REFPKEYMAIN column.
                Public Property REFPKEYMAIN As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ASSEST01Table).REFPKEYMAINColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ASSEST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the IDX column.
                Public Property IDX As System.Int32
                    Get
                        Return (Me.Get(DirectCast(_container, ASSEST01Table).IDXColumn))
                    End Get
                    Set(value As System.Int32)
                        Me.Set(DirectCast(_container, ASSEST01Table).IDXColumn, value)
                    End Set
                End Property

                ' Gets the child row of the ADRSFUNCTION table related to this row.
                ' If no child row exists yet, one is created and added to the table.
                Public ReadOnly Property ADRSFUNCTION_Row As ADRSFUNCTIONTable.ADRSFUNCTIONRow
                    Get
                        Dim result As ADRSFUNCTIONTable.ADRSFUNCTIONRow
                        Dim _TblPrim As ADRSFUNCTIONTable = _
                            DirectCast(GetSafeChildTableProperties("ADRSFUNCTION"), ADRSFUNCTIONTable)

                        ' The child is found through the index on REFPKEY, using this row's
                        ' current PKEY. This is the rule of the ASSEST01_ADRSFUNCTION relation
                        ' (ADRSFUNCTION.REFPKEY = ASSEST01.PKEY), so a child is found only if its
                        ' REFPKEY holds the same string.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = _TblPrim.IndexContainer.GetIndex( _
                                        _TblPrim.REFPKEYColumn).Rows( _
                            PKEY)
                        ' If several ADRSFUNCTION rows carry this PKEY, only rows(0) is returned.
                        ' The others are never read or written by this property, by ADRSFUNCTION
                        ' or by ADRSFUNCTION_DESC.
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                        Else
                            'Create an object and add it to the ModelTable
                            result = DirectCast(_TblPrim.NewRow, ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                            ' This overwrites the RowIdentifier that InitRow placed in the key
                            ' with a new GUID in "N" format: 32 hex digits without hyphens or
                            ' braces, e.g. 3f2504e04f8941d39a0c0305e82c3301. Child rows created by
                            ' calling NewRow directly keep the RowIdentifier instead.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row is added already carrying
                            ' the link that the index lookup above searches for.
                            result.REFPKEY = PKEY
                            ' The new child becomes part of ADRSFUNCTION here. A plain read of
                            ' this property therefore adds a row to the table when no child exists
                            ' yet.
                            _TblPrim.AddRow(result)
                        End If
                        Return result
                    End Get

                End Property

                Public Property ADRSFUNCTION As System.String
                    Get
                        ' The getter goes through ADRSFUNCTION_Row, so reading this value on a
                        ' record with no ADRSFUNCTION child creates and adds one.
                        Return ADRSFUNCTION_Row.VALUEDB
                    End Get
                    Set(value As System.String)
                        Dim result As ADRSFUNCTIONTable.ADRSFUNCTIONRow = ADRSFUNCTION_Row
                        ' The write happens only when Compare.String reports a difference.
                        ' Assigning the current VALUEDB again leaves VALUE untouched, even if
                        ' VALUE was changed separately.
                        If Not (Compare.String(result.VALUEDB, value)) Then
                            ' VALUEDB and VALUE receive the same string. Whatever VALUE held, as
                            ' read through ADRSFUNCTION_DESC, is replaced whenever ADRSFUNCTION
                            ' changes.
                            result.VALUEDB = value
                            result.VALUE = value
                        End If
                        result = Nothing
                    End Set
                End Property

                Public ReadOnly Property ADRSFUNCTION_DESC As System.String
                    Get
                        ' This also goes through ADRSFUNCTION_Row, so reading the description has
                        ' the same row-creating side effect as reading ADRSFUNCTION.
                        Return ADRSFUNCTION_Row.VALUE
                    End Get
                End Property

                ' Gets the child row of the ADRSID table related to this row.
                ' If no child row exists yet, one is created and added to the table.
                Public ReadOnly Property ADRSID_Row As ADRSIDTable.ADRSIDRow
                    Get
                        Dim result As ADRSIDTable.ADRSIDRow
                        Dim _TblPrim As ADRSIDTable = _
                            DirectCast(GetSafeChildTableProperties("ADRSID"), ADRSIDTable)

                        ' This is the same lookup as in ADRSFUNCTION_Row, applied to ADRSID under
                        ' the ASSEST01_ADRSID rule (ADRSID.REFPKEY = ASSEST01.PKEY). Only rows(0)
                        ' is used, and a missing child is created on first access.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = _TblPrim.IndexContainer.GetIndex( _
                                        _TblPrim.REFPKEYColumn).Rows( _
                            PKEY)
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), ADRSIDTable.ADRSIDRow)
                        Else
                            'Create an object and add it to the ModelTable
                            result = DirectCast(_TblPrim.NewRow, ADRSIDTable.ADRSIDRow)
                            ' As for ADRSFUNCTION, the RowIdentifier key from InitRow is replaced
                            ' by a 32-hex-digit GUID. REFPKEY is linked before AddRow.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            _TblPrim.AddRow(result)
                        End If
                        Return result
                    End Get

                End Property

                Public Property ADRSID As System.String
                    Get
                        ' Reading this value creates and adds an ADRSID child row when none
                        ' exists.
                        Return ADRSID_Row.VALUEDB
                    End Get
                    Set(value As System.String)
                        Dim result As ADRSIDTable.ADRSIDRow = ADRSID_Row
                        ' VALUEDB and VALUE are written together, and only when Compare.String
                        ' sees a difference. Re-assigning the current value does not reset VALUE.
                        If Not (Compare.String(result.VALUEDB, value)) Then
                            result.VALUEDB = value
                            result.VALUE = value
                        End If
                        result = Nothing
                    End Set
                End Property

                Public ReadOnly Property ADRSID_DESC As System.String
                    Get
                        ' Like ADRSID, this creates the child row if it is missing.
                        Return ADRSID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#End Region

        '-------------------------------------------------
        'Introduced child tables:
        '(This describes how data on the subordinate data
        'tables can be accessed if the row on the Header
        'table is selected)
        '
        'Columns(ADRSFUNCTION).Column=VALUE
        'Columns(ADRSFUNCTION).Column=VALUEFIC
        'Columns(ADRSFUNCTION).Column=VALUEQMODE
        'Columns(ADRSFUNCTION).Column=VALUEINFOCONDPARAM
        'Columns(ADRSFUNCTION).Column=VALUEDB
        'Columns(ADRSID).Column=VALUE
        'Columns(ADRSID).Column=VALUEFIC
        'Columns(ADRSID).Column=VALUEQMODE
        'Columns(ADRSID).Column=VALUEINFOCONDPARAM
        'Columns(ADRSID).Column=VALUEDB
        '-------------------------------------------------

#Region "Model Table"

        ''' <summary>
        ''' Lightweighted class representing ADRSFUNCTION.
        ''' </summary>
        Public Class ADRSFUNCTIONTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>ADRSFUNCTION.PKEY</summary>
            Public ReadOnly PKEYColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSFUNCTION.REFPKEY</summary>
            Public ReadOnly REFPKEYColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSFUNCTION.IDX</summary>
            Public ReadOnly IDXColumn As _
            ModelColumn(Of System.Int32)

            '''<summary>ADRSFUNCTION.VALUE</summary>
            Public ReadOnly VALUEColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSFUNCTION.VALUEFIC</summary>
            Public ReadOnly VALUEFICColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSFUNCTION.VALUEQMODE</summary>
            Public ReadOnly VALUEQMODEColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSFUNCTION.VALUEINFOCONDPARAM</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSFUNCTION.VALUEDB</summary>
            Public ReadOnly VALUEDBColumn As _
            ModelColumn(Of System.String)

            ' Constructor without preset. Only for Clone functions.
            Protected Sub New()
                ' This constructor is used only by Clone. Without a parent, the instance is not
                ' attached to any ASSEST01Table.
                MyBase.New("ADRSFUNCTION")

                'Fill column properties
                PKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "PKEY", _
                        Nothing)
                PKEYColumn.IsPKey = True

                REFPKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEY", _
                        Nothing)

                IDXColumn = _
                    New ModelColumn(Of System.Int32)( _
                        "IDX", _
                        Nothing)

                VALUEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUE", _
                        Nothing)

                VALUEFICColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEFIC", _
                        Nothing)

                VALUEQMODEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEQMODE", _
                        Nothing)

                VALUEINFOCONDPARAMColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEINFOCONDPARAM", _
                        Nothing)

                VALUEDBColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEDB", _
                        Nothing)

                'Now register the columns on the table
                'so you know it in the whole class module,
                'also in the 'PROTECTED SUB NEW' part ...
                AddColumns()
                'Initialize internal mechanisms (AutoIncrement)
                InitClass()
                '(Declaration of relations are only possible
                'after the instanciation of all commonly used
                'table objects!!!)
            End Sub

            ' Constructor addinng the table to a parent table.
            ' parentTable: The table which will be the parent of this table
            Public Sub New(ByVal parentTable As ASSEST01Table)
                ' The ASSEST01Table passed here declares the ASSEST01_ADRSFUNCTION relation on
                ' this table's REFPKEY after construction. This table declares no relations of its
                ' own.
                MyBase.New("ADRSFUNCTION", parentTable)

                'Fill column properties
                PKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "PKEY", _
                        Nothing)
                PKEYColumn.IsPKey = True

                REFPKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEY", _
                        Nothing)

                IDXColumn = _
                    New ModelColumn(Of System.Int32)( _
                        "IDX", _
                        Nothing)

                VALUEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUE", _
                        Nothing)

                VALUEFICColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEFIC", _
                        Nothing)

                VALUEQMODEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEQMODE", _
                        Nothing)

                VALUEINFOCONDPARAMColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEINFOCONDPARAM", _
                        Nothing)

                VALUEDBColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEDB", _
                        Nothing)

                'Now register the columns on the table
                'so you know it in the whole class module,
                'also in the 'PROTECTED SUB NEW' part ...
                AddColumns()

                'Initialize internal mechanisms (AutoIncrement)
                InitClass()
                '(Declaration of relations are only possible
                'after the instanciation of all commonly used
                'table objects!!!)
            End Sub

            ' Creates a new instance of the class, populated with the same data.
            ' Returns an exact copy of the class
            Overrides Public Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the protected constructor, so it has no parent table.
                Return InitClone(New ADRSFUNCTIONTable)
            End Function

            ' Adds all columns to the main object
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            ' Initializes a row with the primary key row.
            ' result: The row to be initialized
            ' Returns the initialized row
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Initialize the primary key column with the RowIdentifier
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ' Creates a new ADRSFUNCTIONRow object.
            ' Returns the row that was created.
            Overrides Public Function NewRow() As ModelRowBase
                ' The row returned here is not yet in the table. ASSEST01Row.ADRSFUNCTION_Row
                ' replaces its RowIdentifier key with a GUID, sets REFPKEY, and then adds it.
                Return InitRow(New ADRSFUNCTIONRow(Me))
            End Function

            ' Gets the type for the rows in this table.
            Overrides Public ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(ADRSFUNCTIONRow))
                End Get
            End Property

            ' Defines in which procedure stage will the table be loaded
            Overrides Public ReadOnly Property TableKind() As enumTableKind
                Get
                    ' SubHeader marks this as a child of the Header table ASSEST01.
                    Return enumTableKind.SubHeader
                End Get
            End Property

            ''' <summary>
            ''' Lightweighted class representing a single record from ADRSFUNCTION.
            ''' </summary>
            Public Class ADRSFUNCTIONRow
                Inherits ObroFen.Data.ModelRow

                ' Instanciates a new ADRSFUNCTIONRow class addinng the row to a parent table
                ' table: The ADRSFUNCTIONTable which will be the parent of this row
                Public Sub New(table As ADRSFUNCTIONTable)
                    MyBase.New(table)

                End Sub

                ' Gets or sets the value of the PKEY column.
                Public Property PKEY As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).PKEYColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).PKEYColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the REFPKEY column.
                Public Property REFPKEY As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).REFPKEYColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).REFPKEYColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the IDX column.
                Public Property IDX As System.Int32
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).IDXColumn))
                    End Get
                    Set(value As System.Int32)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).IDXColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUE column.
                Public Property VALUE As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEFIC column.
                Public Property VALUEFIC As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEFICColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEFICColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEQMODE column.
                Public Property VALUEQMODE As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEQMODEColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEINFOCONDPARAM column.
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEDB column.
                Public Property VALUEDB As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSFUNCTIONTable).VALUEDBColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Lightweighted class representing ADRSID.
        ''' </summary>
        Public Class ADRSIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>ADRSID.PKEY</summary>
            Public ReadOnly PKEYColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSID.REFPKEY</summary>
            Public ReadOnly REFPKEYColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSID.IDX</summary>
            Public ReadOnly IDXColumn As _
            ModelColumn(Of System.Int32)

            '''<summary>ADRSID.VALUE</summary>
            Public ReadOnly VALUEColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSID.VALUEFIC</summary>
            Public ReadOnly VALUEFICColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSID.VALUEQMODE</summary>
            Public ReadOnly VALUEQMODEColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSID.VALUEINFOCONDPARAM</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As _
            ModelColumn(Of System.String)

            '''<summary>ADRSID.VALUEDB</summary>
            Public ReadOnly VALUEDBColumn As _
            ModelColumn(Of System.String)

            ' Constructor without preset. Only for Clone functions.
            Protected Sub New()
                ' This constructor is used only by Clone, and the instance has no parent
                ' ASSEST01Table.
                MyBase.New("ADRSID")

                'Fill column properties
                PKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "PKEY", _
                        Nothing)
                PKEYColumn.IsPKey = True

                REFPKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEY", _
                        Nothing)

                IDXColumn = _
                    New ModelColumn(Of System.Int32)( _
                        "IDX", _
                        Nothing)

                VALUEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUE", _
                        Nothing)

                VALUEFICColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEFIC", _
                        Nothing)

                VALUEQMODEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEQMODE", _
                        Nothing)

                VALUEINFOCONDPARAMColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEINFOCONDPARAM", _
                        Nothing)

                VALUEDBColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEDB", _
                        Nothing)

                'Now register the columns on the table
                'so you know it in the whole class module,
                'also in the 'PROTECTED SUB NEW' part ...
                AddColumns()
                'Initialize internal mechanisms (AutoIncrement)
                InitClass()
                '(Declaration of relations are only possible
                'after the instanciation of all commonly used
                'table objects!!!)
            End Sub

            ' Constructor addinng the table to a parent table.
            ' parentTable: The table which will be the parent of this table
            Public Sub New(ByVal parentTable As ASSEST01Table)
                ' The parent declares the ASSEST01_ADRSID relation on this table's REFPKEY once
                ' construction has finished.
                MyBase.New("ADRSID", parentTable)

                'Fill column properties
                PKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "PKEY", _
                        Nothing)
                PKEYColumn.IsPKey = True

                REFPKEYColumn = _
                    New ModelColumn(Of System.String)( _
                        "REFPKEY", _
                        Nothing)

                IDXColumn = _
                    New ModelColumn(Of System.Int32)( _
                        "IDX", _
                        Nothing)

                VALUEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUE", _
                        Nothing)

                VALUEFICColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEFIC", _
                        Nothing)

                VALUEQMODEColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEQMODE", _
                        Nothing)

                VALUEINFOCONDPARAMColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEINFOCONDPARAM", _
                        Nothing)

                VALUEDBColumn = _
                    New ModelColumn(Of System.String)( _
                        "VALUEDB", _
                        Nothing)

                'Now register the columns on the table
                'so you know it in the whole class module,
                'also in the 'PROTECTED SUB NEW' part ...
                AddColumns()

                'Initialize internal mechanisms (AutoIncrement)
                InitClass()
                '(Declaration of relations are only possible
                'after the instanciation of all commonly used
                'table objects!!!)
            End Sub

            ' Creates a new instance of the class, populated with the same data.
            ' Returns an exact copy of the class
            Overrides Public Function Clone() As ObroFen.Data.ModelTable
                ' The clone is built without a parent table, through the protected constructor.
                Return InitClone(New ADRSIDTable)
            End Function

            ' Adds all columns to the main object
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            ' Initializes a row with the primary key row.
            ' result: The row to be initialized
            ' Returns the initialized row
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Initialize the primary key column with the RowIdentifier
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ' Creates a new ADRSIDRow object.
            ' Returns the row that was created.
            Overrides Public Function NewRow() As ModelRowBase
                ' The row is returned unadded, with the RowIdentifier as key.
                ' ASSEST01Row.ADRSID_Row replaces that key with a GUID and adds the row.
                Return InitRow(New ADRSIDRow(Me))
            End Function

            ' Gets the type for the rows in this table.
            Overrides Public ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(ADRSIDRow))
                End Get
            End Property

            ' Defines in which procedure stage will the table be loaded
            Overrides Public ReadOnly Property TableKind() As enumTableKind
                Get
                    ' ADRSID reports SubHeader, like ADRSFUNCTION; its parent ASSEST01 reports
                    ' Header.
                    Return enumTableKind.SubHeader
                End Get
            End Property

            ''' <summary>
            ''' Lightweighted class representing a single record from ADRSID.
            ''' </summary>
            Public Class ADRSIDRow
                Inherits ObroFen.Data.ModelRow

                ' Instanciates a new ADRSIDRow class addinng the row to a parent table
                ' table: The ADRSIDTable which will be the parent of this row
                Public Sub New(table As ADRSIDTable)
                    MyBase.New(table)

                End Sub

                ' Gets or sets the value of the PKEY column.
                Public Property PKEY As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).PKEYColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).PKEYColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the REFPKEY column.
                Public Property REFPKEY As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).REFPKEYColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the IDX column.
                Public Property IDX As System.Int32
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).IDXColumn))
                    End Get
                    Set(value As System.Int32)
                        Me.Set(DirectCast(_container, ADRSIDTable).IDXColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUE column.
                Public Property VALUE As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).VALUEColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEFIC column.
                Public Property VALUEFIC As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).VALUEFICColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEQMODE column.
                Public Property VALUEQMODE As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEINFOCONDPARAM column.
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ' Gets or sets the value of the VALUEDB column.
                Public Property VALUEDB As System.String
                    Get
                        Return (Me.Get(DirectCast(_container, ADRSIDTable).VALUEDBColumn))
                    End Get
                    Set(value As System.String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Model RowView"

        ''' <summary>
        ''' A lightweighted View-Class for ROW objects
        ''' </summary>
        Partial Public Class ASSEST01RowView
            Inherits ModelRowView

            ' Gets or sets the value of the column ADRSFUNCTION.VALUE .
            <DisplayName("ADRSFUNCTION_DESC")> _
            Public Property ADRSFUNCTION_VALUE As System.String
                Get
                    ' The DisplayName above shows VALUE as ADRSFUNCTION_DESC, the same name
                    ' ASSEST01Row uses for the read-only description.
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSFUNCTION.VALUEFIC .
            <DisplayName("ADRSFUNCTION_VALUEFIC")> _
            Public Property ADRSFUNCTION_VALUEFIC As System.String
                Get
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEFICColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEFICColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSFUNCTION.VALUEQMODE .
            <DisplayName("ADRSFUNCTION_VALUEQMODE")> _
            Public Property ADRSFUNCTION_VALUEQMODE As System.String
                Get
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEQMODEColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEQMODEColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSFUNCTION.VALUEINFOCONDPARAM .
            <DisplayName("ADRSFUNCTION_VALUEINFOCONDPARAM")> _
            Public Property ADRSFUNCTION_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSFUNCTION.VALUEDB .
            <DisplayName("ADRSFUNCTION")> _
            Public Property ADRSFUNCTION_VALUEDB As System.String
                Get
                    ' The DisplayName above labels VALUEDB with the bare table name ADRSFUNCTION,
                    ' as ASSEST01Row.ADRSFUNCTION does. Unlike that property, this setter itself
                    ' writes only VALUEDB and does not copy the value into VALUE.
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEDBColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSFUNCTION_VALUEDBColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSID.VALUE .
            <DisplayName("ADRSID_DESC")> _
            Public Property ADRSID_VALUE As System.String
                Get
                    ' This column is shown as ADRSID_DESC, matching ASSEST01Row.ADRSID_DESC, which
                    ' reads VALUE.
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSID_VALUEColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSID_VALUEColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSID.VALUEFIC .
            <DisplayName("ADRSID_VALUEFIC")> _
            Public Property ADRSID_VALUEFIC As System.String
                Get
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSID_VALUEFICColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSID_VALUEFICColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSID.VALUEQMODE .
            <DisplayName("ADRSID_VALUEQMODE")> _
            Public Property ADRSID_VALUEQMODE As System.String
                Get
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSID_VALUEQMODEColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSID_VALUEQMODEColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSID.VALUEINFOCONDPARAM .
            <DisplayName("ADRSID_VALUEINFOCONDPARAM")> _
            Public Property ADRSID_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSID_VALUEINFOCONDPARAMColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSID_VALUEINFOCONDPARAMColumn _
                          , value)
                End Set
            End Property

            ' Gets or sets the value of the column ADRSID.VALUEDB .
            <DisplayName("ADRSID")> _
            Public Property ADRSID_VALUEDB As System.String
                Get
                    ' This column is shown under the bare name ADRSID. This setter itself writes
                    ' only VALUEDB and does not also fill VALUE the way ASSEST01Row.ADRSID does.
                    Return Me.Get( _
                      DirectCast(_container, ASSEST01View).ADRSID_VALUEDBColumn _
                    )
                End Get
                Set(value As System.String)
                    Me.Set( _
                          DirectCast(_container, ASSEST01View).ADRSID_VALUEDBColumn _
                          , value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace

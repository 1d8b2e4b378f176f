' Defines a model view, its backing table and two row wrappers for one record kind.
' VIELZWIDBERTable stores sixteen columns: PKEY, REFPKEY, IDX and thirteen string fields.
' VIELZWIDBERView exposes only those thirteen string fields, each under a "VIELZWIDBER_" prefixed
' name. The path to a view runs through the table's CreateView, which picks a view constructor by
' the concrete type of the parent row. The view's CreateColumns then wraps each table column, and
' its NewRow wraps each table row in a VIELZWIDBERRowView. Every row property casts its container
' on each access, so a row only works inside the table or view type it expects.
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.KOMU

    Partial Public Class [VIELZWIDBERView]
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' These thirteen fields stay Nothing until CreateColumns runs. Each one pairs the view
        ''' name "VIELZWIDBER_X" with table column X. The view has no field for PKEY, REFPKEY or
        ''' IDX, so those three columns cannot be reached through the view's properties.
        ''' </summary>
        Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_ID1Column As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_ID2Column As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_ID3Column As ModelColumn(Of String, String)


        ''' <summary>
        ''' Builds a view straight over a table, with no parent row. All five constructors pass the
        ''' same view name "KOMU_VIELZWIDBER". They differ only in what they hand to the base
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal mt As VIELZWIDBERTable)
            MyBase.New("KOMU_VIELZWIDBER", mt)
        End Sub

        ''' <summary>
        ''' This overload and the three after it take a parent row plus the relation that links it
        ''' to this table. Overloads are resolved at compile time. CreateView therefore casts an
        ''' untyped parent row to one of these four concrete types before it can call the matching
        ''' overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the KOMURowView overload, but the parent is the raw KOMU table row rather than
        ''' its view wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ModelRelation)
            MyBase.New("KOMU_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets one VIELZWIDBER row, given as a view row, act as parent of another VIELZWIDBER view
        ''' through a self relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same self-parented case, with the parent given as a raw VIELZWIDBERRow instead of a row
        ''' view.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("KOMU_VIELZWIDBER", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the view columns from the backing table. The base class decides when this runs.
        ''' Until it has run, all thirteen column properties return Nothing.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup key "VIELZWIDBER" must stay equal to VIELZWIDBERTable.NAME_OF_TABLE.
            ' DirectCast throws InvalidCastException if the entry under that key holds any other
            ' table type.
            Dim mt As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(_tables.Value("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)

            ' Each view column takes a view name and the source table column. Both type arguments
            ' are String because every exposed source column is ModelColumn(Of String). A
            ' non-string column such as IDX would need different type arguments here.
            _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", mt.IDColumn)
            ' Each field is assigned before it is added to Columns. The matching public property
            ' therefore returns the same instance that is held in the collection.
            Me.Columns.Add(_VIELZWIDBER_IDColumn)
            _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", mt.IDFICColumn)
            Me.Columns.Add(_VIELZWIDBER_IDFICColumn)
            _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", mt.IDQMODEColumn)
            Me.Columns.Add(_VIELZWIDBER_IDQMODEColumn)
            _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Me.Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
            _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", mt.IDDBColumn)
            Me.Columns.Add(_VIELZWIDBER_IDDBColumn)
            _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", mt.VALUEColumn)
            Me.Columns.Add(_VIELZWIDBER_VALUEColumn)
            _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", mt.VALUEFICColumn)
            Me.Columns.Add(_VIELZWIDBER_VALUEFICColumn)
            _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Me.Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
            _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
            _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", mt.VALUEDBColumn)
            Me.Columns.Add(_VIELZWIDBER_VALUEDBColumn)
            _VIELZWIDBER_ID1Column = New ModelColumn(Of String, String)("VIELZWIDBER_ID1", mt.ID1Column)
            Me.Columns.Add(_VIELZWIDBER_ID1Column)
            _VIELZWIDBER_ID2Column = New ModelColumn(Of String, String)("VIELZWIDBER_ID2", mt.ID2Column)
            Me.Columns.Add(_VIELZWIDBER_ID2Column)
            _VIELZWIDBER_ID3Column = New ModelColumn(Of String, String)("VIELZWIDBER_ID3", mt.ID3Column)
            Me.Columns.Add(_VIELZWIDBER_ID3Column)

        End Sub


    #Region "--- Properties ---"


        ''' <summary>
        ''' All thirteen properties below only return their field. The row view accessors read
        ''' through these properties, so a row view used before CreateColumns passes Nothing as the
        ''' column.
        ''' </summary>
        Public ReadOnly Property [VIELZWIDBER_IDColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_IDFICColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_IDQMODEColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_IDINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_IDDBColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_VALUEColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_VALUEFICColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_VALUEDBColumn]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_ID1Column]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_ID1Column
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_ID2Column]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_ID2Column
            End Get
        End Property

        Public ReadOnly Property [VIELZWIDBER_ID3Column]() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_ID3Column
            End Get
        End Property

    #End Region


        ''' <summary>
        ''' Wraps a row of the inner table in this view's row type. DirectCast requires innerRow to
        ''' be a VIELZWIDBERRow and throws InvalidCastException for any other row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates. Code that inspects RowType sees
        ''' VIELZWIDBERRowView, not the inner table row type.
        ''' </summary>
        Public Overrides ReadOnly Property [RowType]() As System.Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Holds the stored columns for this record kind. It builds rows, builds views over itself
        ''' and clones itself.
        ''' </summary>
        Public Class VIELZWIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
    
            ''' <summary>
            ''' Used as the table name by both constructors. CreateColumns uses the same string to
            ''' find this table, so a change here must be made there too.
            ''' </summary>
            Public Const NAME_OF_TABLE As String = "VIELZWIDBER"
    
            ''' <summary>
            ''' PKEY is the only column marked IsPKey. InitRow fills the table's primary key column
            ''' from the row's RowIdentifier, so new rows get a key without the caller setting PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY and IDX are stored and reachable through VIELZWIDBERRow, but no view column
            ''' is built for them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only non-string column, so its row property reads and writes through
            ''' Get(Of Integer) and Set(Of Integer).
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' ID1, ID2 and ID3 are declared the same way. Only AddColumns treats ID1 differently.
            ''' </summary>
            Public ReadOnly ID1Column As New ModelColumn(Of String)("ID1")
            Public ReadOnly ID2Column As New ModelColumn(Of String)("ID2")
            Public ReadOnly ID3Column As New ModelColumn(Of String)("ID3")
    
            ''' <summary>
            ''' This protected parameterless constructor is the one Clone uses. It builds a table
            ''' with no parent table.
            ''' </summary>
            Protected Sub New
                MyBase.New(NAME_OF_TABLE)
                ' AddColumns runs before InitClass, so the columns already exist when InitClass
                ' runs.
                AddColumns
                InitClass()
            End Sub

            ''' <summary>
            ''' Links this table under a KOMUTable parent. Otherwise it sets up columns exactly as
            ''' the parameterless constructor does.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
                MyBase.New(NAME_OF_TABLE, parentTable)
                AddColumns
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh table built by the protected constructor and passes it to
            ''' InitClone. The new table is not given a parent table by this call.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VIELZWIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the sixteen columns in declaration order. Overloads hides any base AddColumns
            ''' with the same signature, and both constructors call this version.
            ''' </summary>
            Protected Overloads Sub AddColumns()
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
                Me.Columns.Add(ID1Column)
                ' Only ID1 gets the "ColFunction" mark "GALBETO". ID2 and ID3 get none, though all
                ' three are stored alike.
                ID1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Me.Columns.Add(ID2Column)
                Me.Columns.Add(ID3Column)
            End Sub

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow. Example: a KOMURowView
            ''' parent matches the first TryCast, so a KOMU-parented view is built with
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(
                    parentRelation As ModelRelation, 
                    parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, parentRelation is ignored and the view covers this table
                ' directly.
                If (parentRow Is Nothing) Then
                    Return New VIELZWIDBERView(Me)
                Else
                    ' TryCast yields Nothing on a type mismatch instead of throwing. The four
                    ' checks therefore fall through in order, and the first match decides the
                    ' constructor.
                    Dim prw1 As PO7DataClassLibrary.BaseTypes.P6.KOMU.KOMUView.KOMURowView = TryCast(parentRow, PO7DataClassLibrary.BaseTypes.P6.KOMU.KOMUView.KOMURowView)
                    If Not prw1 Is Nothing Then Return New VIELZWIDBERView(prw1, parentRelation)
                    Dim prw2 As PO7DataClassLibrary.BaseTypes.P6.KOMU.KOMUView.KOMUTable.KOMURow = TryCast(parentRow, PO7DataClassLibrary.BaseTypes.P6.KOMU.KOMUView.KOMUTable.KOMURow)
                    If Not prw2 Is Nothing Then Return New VIELZWIDBERView(prw2, parentRelation)
                    ' The last two checks handle a VIELZWIDBER row parenting another VIELZWIDBER
                    ' view, in view-row and raw-row form.
                    Dim rw1 As PO7DataClassLibrary.BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERRowView = TryCast(parentRow, PO7DataClassLibrary.BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERRowView)
                    If Not rw1 Is Nothing Then Return New VIELZWIDBERView(rw1, parentRelation)
                    Dim rw2 As PO7DataClassLibrary.BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = TryCast(parentRow, PO7DataClassLibrary.BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    If Not rw2 Is Nothing Then Return New VIELZWIDBERView(rw2, parentRelation)
                    ' A parent row of any other type is left to the base class's CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
    
            ''' <summary>
            ''' Copies RowIdentifier into the primary key column and returns the same row object, so
            ''' callers can chain it as NewRow does.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
    
            ''' <summary>
            ''' Every new row passes through InitRow. The primary key is filled before the caller
            ''' sees the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VIELZWIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches the row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property [RowType]() As System.Type
                Get
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports Data for this table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Data
                End Get
            End Property
    
            ''' <summary>
            ''' The raw row type. Each property casts _container to VIELZWIDBERTable on every access
            ''' and uses that table's column instance. A row held by any other container type throws
            ''' InvalidCastException on first access.
            ''' </summary>
            Public Class [VIELZWIDBERRow]
                Inherits ObroFen.Data.ModelRow
        
    
                #Region "--------- Constructor ----------"
                Public Sub New(ByVal table As VIELZWIDBERTable)
                    MyBase.New(table)
                End Sub
                #End Region
    
                ''' <summary>
                ''' PKEY is filled by InitRow when the row is created. Setting it here replaces that
                ''' value.
                ''' </summary>
                Public Property [PKEY]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
        
                ''' <summary>
                ''' REFPKEY has no counterpart in the view, so this property is the only typed way
                ''' to reach it.
                ''' </summary>
                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
        
                ''' <summary>
                ''' Reads and writes an Integer, not a string, because IDXColumn is ModelColumn(Of
                ''' Integer).
                ''' </summary>
                Public Property [IDX]() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn, Value)
                    End Set
                End Property
        
                ''' <summary>
                ''' This property and the ones after it are plain typed accessors. Each one reads or
                ''' writes the same-named column of the owning table.
                ''' </summary>
                Public Property [ID]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn, Value)
                    End Set
                End Property
        
                Public Property [IDFIC]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
        
                Public Property [IDQMODE]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
        
                Public Property [IDINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
        
                Public Property [IDDB]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
        
                Public Property [VALUE]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
        
                Public Property [VALUEFIC]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
        
                Public Property [VALUEQMODE]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
        
                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
        
                Public Property [VALUEDB]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
        
                ''' <summary>
                ''' Reads ID1 like any other column. The "ColFunction" property set in AddColumns
                ''' sits on the column, not on this accessor.
                ''' </summary>
                Public Property [ID1]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).ID1Column)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).ID1Column, Value)
                    End Set
                End Property
        
                Public Property [ID2]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).ID2Column)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).ID2Column, Value)
                    End Set
                End Property
        
                ''' <summary>
                ''' The last accessor. It follows the same cast-then-Get/Set pattern as all the
                ''' others.
                ''' </summary>
                Public Property [ID3]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VIELZWIDBERTable).ID3Column)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, VIELZWIDBERTable).ID3Column, Value)
                    End Set
                End Property
        
            End Class  'VIELZWIDBERRow
    
        End Class  'VIELZWIDBERTable


        Partial Public Class [VIELZWIDBERRowView]
            Inherits ModelRowView 

            ''' <summary>
            ''' DisplayName sets the label that component-model consumers such as data binding show.
            ''' Here the label is "ID" rather than the property name VIELZWIDBER_ID.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
            Public Property [VIELZWIDBER_ID]() As String
                Get
                    ' Goes through the view's column, not the table's. _container must be a
                    ' VIELZWIDBERView, or DirectCast throws InvalidCastException.
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go through the view column, which was built over the table's IDColumn
                    ' in CreateColumns.
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")> _
            Public Property [VIELZWIDBER_IDFIC]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")> _
            Public Property [VIELZWIDBER_IDQMODE]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
            Public Property [VIELZWIDBER_IDINFOCONDPARAM]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")> _
            Public Property [VIELZWIDBER_IDDB]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This display name is "VIELZWIDBER_DESC". It does not follow the pattern of the other
            ''' properties, whose labels drop the prefix, so UIs show that text for
            ''' VIELZWIDBER_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VIELZWIDBER_DESC")> _
            Public Property [VIELZWIDBER_VALUE]() As String
                Get
                    ' Reads the view column built over the table's VALUE column.
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM properties follow the plain pattern:
            ''' their label is the table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property [VIELZWIDBER_VALUEFIC]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property [VIELZWIDBER_VALUEQMODE]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property [VIELZWIDBER_VALUEINFOCONDPARAM]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label for VIELZWIDBER_VALUEDB is "VIELZWIDBER", not "VALUEDB". Any UI that
            ''' matches columns by display name sees that text.
            ''' </summary>
            <System.ComponentModel.DisplayName("VIELZWIDBER")> _
            Public Property [VIELZWIDBER_VALUEDB]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ID1, ID2 and ID3 keep their table column names as labels. The ColFunction mark on
            ''' ID1 is not carried by this attribute.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID1")> _
            Public Property [VIELZWIDBER_ID1]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID1Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID2")> _
            Public Property [VIELZWIDBER_ID2]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID2Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The last exposed view column. Together with the twelve above, it covers every field
            ''' CreateColumns sets.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID3")> _
            Public Property [VIELZWIDBER_ID3]() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID3Column)
                End Get
                Set(ByVal value As String)
                    ' Like every setter in this class, this writes through the view column, not
                    ' straight to the table row.
                    [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_ID3Column, value)
                End Set
            End Property

        End Class  'VIELZWIDBERRowView


    End Class  'VIELZWIDBERView


End Namespace

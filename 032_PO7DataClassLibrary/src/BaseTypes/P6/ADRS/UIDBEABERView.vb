' Describes a table with nine stored columns, a typed row class for it, and a view that exposes
' six of those columns under prefixed names for display and editing. The table can be built on its
' own or under an ADRSView.ADRSTable parent. Both constructors assign the same column fields, then
' call AddColumns to register them and InitClass afterwards. CreateView chooses a view constructor
' from the runtime type of the parent row. The view's CreateColumns wraps columns of the table
' stored under "UIDBEABER" in _tables, and NewRow wraps each inner row in a UIDBEABERRowView whose
' properties read and write through those wrapped columns.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants


Namespace BaseTypes.P6.ADRS
    Partial Public Class UIDBEABERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Holds the stored columns as public ReadOnly fields. These can only be assigned inside a
        ''' constructor, so every constructor must assign all nine before AddColumns reads them.
        ''' </summary>
        Public Class UIDBEABERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This parameterless constructor passes no parent table to the base. Clone uses it to
            ''' get a fresh instance and hands that instance to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UIDBEABER")
                ' Erzeugen der Columns

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged as key in this table.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and is declared with a default of 0. Every other
                ' column is a String with a default of Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)

                ' AddColumns must come after the assignments, because it passes each field to
                ' Columns.Add and an unassigned field would still be Nothing. InitClass runs only
                ' once the columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor repeats the column setup of the protected constructor. A new column
            ''' therefore has to be added in both constructors, in AddColumns and in the field list,
            ''' or the two construction paths will differ.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("UIDBEABER", parentTable)
                ' Erzeugen der Columns

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone comes from the protected constructor and so has no parent table. What
            ''' InitClone copies into it is decided in the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New UIDBEABERTable)
            End Function

            ''' <summary>
            ''' The order of the Columns.Add calls sets the table's column order: PKEY, REFPKEY,
            ''' IDX, then the six string value columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
                Columns.Add(Me.VALUE1Column)
            End Sub

            ''' <summary>
            ''' With no parent row, the view is built directly over this table. ADRS rows and row
            ''' views, and this table's own rows and row views, each go to the matching typed view
            ''' constructor together with the relation. Any other row type goes to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New UIDBEABERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New UIDBEABERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New UIDBEABERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is UIDBEABERRowView Then
                    Return New UIDBEABERView(CType(parentRow, UIDBEABERRowView), parentRelation)
                ElseIf TypeOf parentRow Is UIDBEABERTable.UIDBEABERRow Then
                    Return New UIDBEABERView(CType(parentRow, UIDBEABERTable.UIDBEABERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into PrimaryKeyColumn, so a row obtained from NewRow
            ''' already carries a key value before the caller sets any other field.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow, so the caller
            ''' receives a UIDBEABERRow whose key is already filled in.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UIDBEABERRow(Me))
            End Function

            ''' <summary>
            ''' This type has to match the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(UIDBEABERRow)
                End Get
            End Property

            ''' <summary>
            ''' Each row property reaches its column by casting _container to UIDBEABERTable and
            ''' reading one of these fields. Renaming a field therefore means changing the matching
            ''' row property too.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)



            ''' <summary>
            ''' Reports ZuordnungsTabelle from enumTableKind for this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.ZuordnungsTabelle
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to UIDBEABERTable to find its column, then delegates
            ''' to the base Get or Set. If _container is not a UIDBEABERTable, the cast throws at
            ''' runtime.
            ''' </summary>
            Public Class UIDBEABERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As UIDBEABERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the value that InitRow copied from RowIdentifier when
                ''' the row was created.
                ''' </summary>
                Public Property PKEY As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).PKEYColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).PKEYColumn)
                    End Get
                End Property
                Public Property REFPKEY As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).REFPKEYColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).REFPKEYColumn)
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes go through the Integer column, which is declared with a default
                ''' of 0 rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, UIDBEABERTable).IDXColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).IDXColumn)
                    End Get
                End Property
                Public Property VALUE As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).VALUEColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).VALUEColumn)
                    End Get
                End Property
                Public Property VALUEFIC As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).VALUEFICColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).VALUEFICColumn)
                    End Get
                End Property
                Public Property VALUEQMODE As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).VALUEQMODEColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).VALUEQMODEColumn)
                    End Get
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                End Property
                Public Property VALUEDB As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).VALUEDBColumn, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).VALUEDBColumn)
                    End Get
                End Property
                Public Property VALUE1 As String
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, UIDBEABERTable).VALUE1Column, value)
                    End Set
                    Get
                        Return MyBase.Get(CType(_container, UIDBEABERTable).VALUE1Column)
                    End Get
                End Property
            End Class

        End Class

        Partial Public Class UIDBEABERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' The DisplayName attribute sets the label that System.ComponentModel consumers such
            ''' as property grids show. Here the label is "UIDBEABER_DESC" rather than the property
            ''' name.
            ''' </summary>
            <System.ComponentModel.DisplayName("UIDBEABER_DESC")>
            Public Property UIDBEABER_VALUE As String
                Set(ByVal value As String)
                    ' Unlike the table row, this property casts _container to UIDBEABERView and
                    ' uses the view's wrapped column, not the table column.
                    MyBase.Set(CType(_container, UIDBEABERView).UIDBEABER_VALUEColumn, value)
                End Set
                Get
                    Return MyBase.Get(CType(_container, UIDBEABERView).UIDBEABER_VALUEColumn)
                End Get
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property UIDBEABER_VALUEFIC As String
                Set(ByVal value As String)
                    MyBase.Set(CType(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn, value)
                End Set
                Get
                    Return MyBase.Get(CType(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn)
                End Get
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property UIDBEABER_VALUEQMODE As String
                Set(ByVal value As String)
                    MyBase.Set(CType(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, value)
                End Set
                Get
                    Return MyBase.Get(CType(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn)
                End Get
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property UIDBEABER_VALUEINFOCONDPARAM As String
                Set(ByVal value As String)
                    MyBase.Set(CType(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, value)
                End Set
                Get
                    Return MyBase.Get(CType(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn)
                End Get
            End Property
            ''' <summary>
            ''' This property is labelled "UIDBEABER" rather than its own name when it is shown
            ''' through DisplayName.
            ''' </summary>
            <System.ComponentModel.DisplayName("UIDBEABER")>
            Public Property UIDBEABER_VALUEDB As String
                Set(ByVal value As String)
                    MyBase.Set(CType(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn, value)
                End Set
                Get
                    Return MyBase.Get(CType(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn)
                End Get
            End Property
            <System.ComponentModel.DisplayName("VALUE1")>
            Public Property UIDBEABER_VALUE1 As String
                Set(ByVal value As String)
                    MyBase.Set(CType(_container, UIDBEABERView).UIDBEABER_VALUE1Column, value)
                End Set
                Get
                    Return MyBase.Get(CType(_container, UIDBEABERView).UIDBEABER_VALUE1Column)
                End Get
            End Property
        End Class

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns assigns them. The public Column properties
        ''' return them as they are, so reading a property before CreateColumns has run yields
        ''' Nothing.
        ''' </summary>
        Protected _UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUE1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Every view constructor passes the view name "ADRS_UIDBEABER", which differs from the
        ''' table name "UIDBEABER".
        ''' </summary>
        Public Sub New(mt As UIDBEABERTable)
            MyBase.New("ADRS_UIDBEABER", mt)
        End Sub
        ''' <summary>
        ''' These four parent-row constructors mirror the branches in UIDBEABERTable.CreateView.
        ''' Adding a new parent type therefore needs both a constructor here and a branch there.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_UIDBEABER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_UIDBEABER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As UIDBEABERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_UIDBEABER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As UIDBEABERTable.UIDBEABERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_UIDBEABER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the entry stored under "UIDBEABER" in _tables and wraps six of its columns.
        ''' PKEY, REFPKEY and IDX are not exposed through this view. If that entry is not a
        ''' UIDBEABERTable, the CType throws.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim UIDBEABERT As UIDBEABERTable = CType(_tables("UIDBEABER"), UIDBEABERTable)
            ' Each wrapped column gets the source name with a "UIDBEABER_" prefix, so VALUE
            ' becomes UIDBEABER_VALUE. The row view property with that same name reads and writes
            ' it.
            _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", UIDBEABERT.VALUEColumn)
            Me.Columns.Add(_UIDBEABER_VALUEColumn)
            _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", UIDBEABERT.VALUEFICColumn)
            Me.Columns.Add(_UIDBEABER_VALUEFICColumn)
            _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", UIDBEABERT.VALUEQMODEColumn)
            Me.Columns.Add(_UIDBEABER_VALUEQMODEColumn)
            _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", UIDBEABERT.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_UIDBEABER_VALUEINFOCONDPARAMColumn)
            _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", UIDBEABERT.VALUEDBColumn)
            Me.Columns.Add(_UIDBEABER_VALUEDBColumn)
            _UIDBEABER_VALUE1Column = New ModelColumn(Of String, String)("UIDBEABER_VALUE1", UIDBEABERT.VALUE1Column)
            Me.Columns.Add(_UIDBEABER_VALUE1Column)
        End Sub

        ''' <summary>
        ''' The column accessors are read-only, so only CreateColumns or a derived class can replace
        ''' the underlying fields.
        ''' </summary>
        Public ReadOnly Property UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property UIDBEABER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' Casts the inner row to UIDBEABERTable.UIDBEABERRow. An inner row of any other class
        ''' throws InvalidCastException, while Nothing passes through the cast as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
        End Function

        ''' <summary>
        ''' This type must stay in step with the class that NewRow returns, which is
        ''' UIDBEABERRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(UIDBEABERRowView)
            End Get
        End Property

    End Class

End Namespace

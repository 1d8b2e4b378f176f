' ZUOBERView presents ZUOBER rows through view columns, and its nested ZUOBERTable stores them: a
' primary key, a reference key, an integer index and five string values. The table's CreateView
' picks a view constructor from the runtime type of the parent row. The view's CreateColumns then
' looks up the "ZUOBER" table and wraps its five value columns in ZUOBER_-prefixed view columns.
' The view's NewRow wraps each table row in a ZUOBERRowView, whose properties read and write
' through those view columns. New table rows get their primary key from InitRow, so callers do not
' assign it.
Imports ObroFen
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.P6.AKTE

    Partial Public Class ZUOBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Every constructor passes the same name "AKTE_ZUOBER" to the base. This one binds the
        ''' view directly to a table with no parent row. It is the one ZUOBERTable.CreateView uses
        ''' when the parent row is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As ZUOBERTable)
            MyBase.New("AKTE_ZUOBER", mt)
        End Sub
        ''' <summary>
        ''' The four relation-bound constructors differ only in the parent row type: AKTE row view,
        ''' AKTE row, ZUOBER row view or ZUOBER row. Each one matches a branch of
        ''' ZUOBERTable.CreateView.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_ZUOBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_ZUOBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As ZUOBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_ZUOBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As ZUOBERTable.ZUOBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_ZUOBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the table registered under "ZUOBER" in _tables; DirectCast throws
        ''' InvalidCastException if that entry is not a ZUOBERTable. Only the five value columns are
        ''' wrapped, so PKEY, REFPKEY and IDX have no view column. Each view column carries its own
        ''' ZUOBER_-prefixed name and points at the matching table column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tbl As ZUOBERTable = DirectCast(Me._tables.Value("ZUOBER"), ZUOBERTable)
            _ZUOBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ZUOBER_VALUE", tbl.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ZUOBER_VALUEColumn)
            _ZUOBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ZUOBER_VALUEFIC", tbl.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ZUOBER_VALUEFICColumn)
            _ZUOBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ZUOBER_VALUEQMODE", tbl.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ZUOBER_VALUEQMODEColumn)
            _ZUOBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ZUOBER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ZUOBER_VALUEINFOCONDPARAMColumn)
            _ZUOBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ZUOBER_VALUEDB", tbl.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ZUOBER_VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Each backing field is assigned in CreateColumns, so its property returns Nothing if read
        ''' before that assignment.
        ''' </summary>
        Protected _ZUOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property ZUOBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ZUOBER_VALUEColumn
            End Get
        End Property
        Protected _ZUOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property ZUOBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ZUOBER_VALUEFICColumn
            End Get
        End Property
        Protected _ZUOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property ZUOBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ZUOBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _ZUOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property ZUOBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ZUOBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _ZUOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property ZUOBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ZUOBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Casts the inner row to ZUOBERRow, so passing a row from any other table type throws
        ''' InvalidCastException. The resulting row view keeps this view as its container, and its
        ''' properties rely on that.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New ZUOBERRowView(Me, DirectCast(innerRow, ZUOBERTable.ZUOBERRow))
        End Function

        ''' <summary>
        ''' Reports the same type NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ZUOBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table named "ZUOBER" that owns the stored columns and creates ZUOBERRow instances. Its
        ''' TableKind is Key.
        ''' </summary>
        Public Class ZUOBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are instance initializers, so each table instance, including one
            ''' made by Clone, gets its own column objects. PKEY is flagged IsPKey. The second
            ''' constructor argument is Nothing for the string columns and 0 for IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Creates a table with no parent and is used by Clone. Both constructors call
            ''' AddColumns before InitClass, so the column set already exists when InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZUOBER")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("ZUOBER", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds a fresh parentless table with new column objects and hands it to InitClone,
            ''' returning whatever InitClone yields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ZUOBERTable())
            End Function
            ''' <summary>
            ''' Adds the columns in a fixed order: the key, the reference key and the index first,
            ''' then the five value columns. Calling it twice on one instance would add the same
            ''' column objects again.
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
            End Sub
            ''' <summary>
            ''' When parentRow is Nothing, returns a root view on this table. Otherwise the type
            ''' checks run in order, and the first match picks the constructor: an AKTERowView
            ''' matches before an AKTERow. For example, a ZUOBERRow parent reaches the fourth branch
            ''' and yields a view tied to that row and parentRelation. Any other row type falls
            ''' through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ZUOBERView(Me)
                Else
                    If TypeOf (parentRow) Is AKTEView.AKTERowView Then
                        Return New ZUOBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
                        Return New ZUOBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    ElseIf TypeOf (parentRow) Is ZUOBERRowView Then
                        Return New ZUOBERView(DirectCast(parentRow, ZUOBERRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is ZUOBERTable.ZUOBERRow Then
                        Return New ZUOBERView(DirectCast(parentRow, ZUOBERTable.ZUOBERRow), parentRelation)
                    End If
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into the column the base reports as PrimaryKeyColumn.
            ''' Every row from NewRow therefore starts with its key equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Always routes through InitRow, so no ZUOBERRow from this method lacks its key value.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ZUOBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ZUOBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Classifies the table as a key table through the shared enumTableKind constants.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Key
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to ZUOBERTable on every access. A row
            ''' held by a container of another type throws InvalidCastException on any property.
            ''' </summary>
            Public Class ZUOBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ZUOBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only non-string column. Its column default is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, ZUOBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, ZUOBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ZUOBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ZUOBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ZUOBERRowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' The DisplayName texts do not always match the property names. ZUOBER_VALUE is shown
            ''' as "ZUOBER_DESC" and ZUOBER_VALUEDB as "ZUOBER", while the other three show their
            ''' table column names. These properties go through the view's columns, so _container
            ''' must be a ZUOBERView.
            ''' </summary>
            <System.ComponentModel.DisplayName("ZUOBER_DESC")>
            Public Property ZUOBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property ZUOBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property ZUOBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property ZUOBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZUOBER")>
            Public Property ZUOBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ZUOBERView).ZUOBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

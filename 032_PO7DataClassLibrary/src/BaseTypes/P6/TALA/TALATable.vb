' Defines a lookup table with eight columns and a view that shows five of them, all value columns,
' under names prefixed with "TAXZHLÜBER_"; the primary key, parent reference and index stay in the
' table only. The nested table makes its rows through NewRow, and InitRow stamps each new row's
' primary key with its row identifier. Its CreateView looks at the type of the parent row it is
' given and picks one of the view's constructors. The view's CreateColumns fetches this table by
' name and wraps its columns, and the row views read and write through those wrapped columns.
' CreateColumns must therefore have run before any row-view property is used.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.TALA

    Partial Public Class TAXZHLÜBERView
        Inherits ObroFen.Data.Specialized.ModelView

        'Spalten

        ''' <summary>
        ''' Description
        ''' </summary>
        Protected _TAXZHLÜBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Format
        ''' </summary>
        Protected _TAXZHLÜBER_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEQMODE
        ''' </summary>
        Protected _TAXZHLÜBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Value Condition Parameters
        ''' </summary>
        Protected _TAXZHLÜBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' DB
        ''' </summary>
        Protected _TAXZHLÜBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "Ctors"

        ''' <summary>
        ''' Builds a view straight over the given table with no parent row; every constructor passes
        ''' the same view name "TALA_TAXZHLÜBER" to the base.
        ''' </summary>
        Sub New(mt As TAXZHLÜBERTable)
            MyBase.New("TALA_TAXZHLÜBER", mt)
        End Sub
        ''' <summary>
        ''' Builds the view relative to a parent row view of the TALA view and the relation that
        ''' links the two; the base decides how the parent limits the rows.
        ''' </summary>
        Sub New(parentRow As TALAView.TALARowView, relation As ModelRelation)
            MyBase.New("TALA_TAXZHLÜBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the constructor above, but the parent is a plain TALA table row rather than a
        ''' row view.
        ''' </summary>
        Sub New(parentRow As TALAView.TALATable.TALARow, relation As ModelRelation)
            MyBase.New("TALA_TAXZHLÜBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' The parent here is a row view of this same view, so the relation runs from this table to
        ''' itself.
        ''' </summary>
        Sub New(parentRow As TAXZHLÜBERRowView, relation As ModelRelation)
            MyBase.New("TALA_TAXZHLÜBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same self-relation case, taking a plain table row of this type as the parent.
        ''' </summary>
        Sub New(parentRow As TAXZHLÜBERTable.TAXZHLÜBERRow, relation As ModelRelation)
            MyBase.New("TALA_TAXZHLÜBER", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Wraps five of the table's eight columns; PKEY, REFPKEY and IDX are never added, so the
        ''' view cannot read or write them. Each field is assigned before it is added, and the order
        ''' of the Columns.Add calls sets the column order in the view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The entry stored under "TAXZHLÜBER" must be a TAXZHLÜBERTable, or DirectCast throws
            ' InvalidCastException before any column is built.
            Dim tab = DirectCast(_tables.Value("TAXZHLÜBER"), TAXZHLÜBERTable)

            ' The view column name is the table column name with the table prefix added, so
            ' "TAXZHLÜBER_VALUE" here maps onto the table's "VALUE" column.
            _TAXZHLÜBER_VALUEColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUE", tab.VALUEColumn)
            Columns.Add(_TAXZHLÜBER_VALUEColumn)
            _TAXZHLÜBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEFIC", tab.VALUEFICColumn)
            Columns.Add(_TAXZHLÜBER_VALUEFICColumn)
            _TAXZHLÜBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEQMODE", tab.VALUEQMODEColumn)
            Columns.Add(_TAXZHLÜBER_VALUEQMODEColumn)
            _TAXZHLÜBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEINFOCONDPARAM", tab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_TAXZHLÜBER_VALUEINFOCONDPARAMColumn)
            _TAXZHLÜBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXZHLÜBER_VALUEDB", tab.VALUEDBColumn)
            Columns.Add(_TAXZHLÜBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the field set in CreateColumns; this property and the four below it return
        ''' Nothing until that method has run.
        ''' </summary>
        Public ReadOnly Property TAXZHLÜBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TAXZHLÜBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TAXZHLÜBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _TAXZHLÜBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TAXZHLÜBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TAXZHLÜBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property TAXZHLÜBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TAXZHLÜBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TAXZHLÜBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _TAXZHLÜBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The base passes in an inner table row, and the cast requires it to be a TAXZHLÜBERRow,
        ''' or InvalidCastException is thrown. The row is then wrapped in a row view bound to this
        ''' view.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New TAXZHLÜBERRowView(Me, DirectCast(innerRow, TAXZHLÜBERTable.TAXZHLÜBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which matches what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TAXZHLÜBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The table reports itself as a Lookup table, and all eight of its column objects are
        ''' ReadOnly fields, so each instance keeps the same column objects for its whole life.
        ''' Every column starts as Nothing except IDX, which starts at 0.
        ''' </summary>
        Public Class TAXZHLÜBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>Primary Key</summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Verweis nach oben
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Index - IDX-Code
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' Description
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Format
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUEQMODE
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Value Condition Parameters
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' DB
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

#Region "Ctors"

            ''' <summary>
            ''' Parameterless constructor used by Clone; it takes no parent table. Columns are
            ''' registered before InitClass runs, so InitClass sees all eight.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TAXZHLÜBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table under a TALA parent table, with the same column setup and the same
            ''' call order as the constructor above.
            ''' </summary>
            Public Sub New(parentTable As TALAView.TALATable)
                MyBase.New("TAXZHLÜBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a fresh table without a parent and lets the base InitClone fill it from this
            ''' one, so the copy has the same eight column definitions.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New TAXZHLÜBERTable())
            End Function

            ''' <summary>
            ''' Adds PKEY first, then REFPKEY, IDX and the five value columns; this order fixes each
            ''' column's position in the table.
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
            ''' Nothing gives a view over the whole table. Otherwise the TypeOf checks run in order
            ''' and the first match picks the constructor; TypeOf also matches derived types, so a
            ''' TALARowView parent takes the second branch and never reaches a later one.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New TAXZHLÜBERView(Me)
                End If
                If TypeOf parentRow Is TALAView.TALARowView Then
                    Return New TAXZHLÜBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
                End If
                If TypeOf parentRow Is TALAView.TALATable.TALARow Then
                    Return New TAXZHLÜBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
                End If
                If TypeOf parentRow Is TAXZHLÜBERView.TAXZHLÜBERRowView Then
                    Return New TAXZHLÜBERView(DirectCast(parentRow, TAXZHLÜBERView.TAXZHLÜBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow Then
                    Return New TAXZHLÜBERView(DirectCast(parentRow, TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow), parentRelation)
                End If

                ' A parent row that matches none of the four types above is passed to the base
                ' implementation unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
#End Region

            ''' <summary>
            ''' Writes the row's RowIdentifier into the column the base reports as primary key, so a
            ''' new row gets a key without the caller setting PKEY. In this table PKEYColumn is the
            ''' only column flagged IsPKey.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and runs it through InitRow before returning, so
            ''' rows made here always leave with their key filled in.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TAXZHLÜBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TAXZHLÜBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always returns Lookup; no other value comes from this property.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Lookup
                End Get
            End Property

#Region "Klasse -Row"

            ''' <summary>
            ''' Each typed property reads or writes through the base Get and Set, keyed by the
            ''' column object held on the containing table. The cast of _container means a row held
            ''' by any other table type throws InvalidCastException on first access.
            ''' </summary>
            Public Class TAXZHLÜBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to the table whose column objects its properties look up later.
                ''' </summary>
                Public Sub New(table As TAXZHLÜBERTable)
                    MyBase.New(table)
                End Sub

                '''<summary>Primary Key</summary>
                Public Property PKEY As String
                    Get
                        ' Reads the key that InitRow set from the row identifier, unless the key
                        ' was overwritten since.
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Verweis nach oben
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        ' The parent row's key; nothing in this table fills it in on its own.
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Index - IDX-Code
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        ' Integer column whose default is 0, so a new row reads 0 here until it is
                        ' set.
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Description
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Format
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEQMODE
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Value Condition Parameters
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' DB
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, TAXZHLÜBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXZHLÜBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
#End Region
        End Class

        Partial Public Class TAXZHLÜBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' Description
            ''' </summary>
            <System.ComponentModel.DisplayName("TAXZHLÜBER_DESC")>
            Public Property TAXZHLÜBER_VALUE As String
                Get
                    ' Goes through the view's wrapped column, which maps to the table's VALUE
                    ' column. The DisplayName on this property is "TAXZHLÜBER_DESC", not the
                    ' property name, so UI bindings that use component-model names show that
                    ' label.
                    Return [Get](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Format
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property TAXZHLÜBER_VALUEFIC As String
                Get
                    ' Maps to the table's VALUEFIC column; the display name is the bare table
                    ' column name without the prefix.
                    Return [Get](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEQMODE
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property TAXZHLÜBER_VALUEQMODE As String
                Get
                    ' Maps to the table's VALUEQMODE column; on a view with no columns yet, the
                    ' column passed to Get is Nothing.
                    Return [Get](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Value Condition Parameters
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property TAXZHLÜBER_VALUEINFOCONDPARAM As String
                Get
                    ' Maps to the table's VALUEINFOCONDPARAM column through the field set in
                    ' CreateColumns.
                    Return [Get](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' DB
            ''' </summary>
            <System.ComponentModel.DisplayName("TAXZHLÜBER")>
            Public Property TAXZHLÜBER_VALUEDB As String
                Get
                    ' Maps to the table's VALUEDB column. Its display name is "TAXZHLÜBER", the
                    ' table name itself, so bindings label this column with the table name.
                    Return [Get](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Writes through the view column into the table's VALUEDB column of the
                    ' wrapped inner row.
                    [Set](DirectCast(_container, TAXZHLÜBERView).TAXZHLÜBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

End Namespace

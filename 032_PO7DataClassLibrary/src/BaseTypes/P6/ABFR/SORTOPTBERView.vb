' Defines a typed table and a view over it for rows that sit under a parent ABFR table or under
' another SORTOPTBER row. The nested SORTOPTBERTable holds thirteen typed column objects and
' builds its rows. Its SORTOPTBERRow class exposes each column as a property that reads and writes
' through those column objects. The outer view is created either from the table or from a parent
' row plus a relation, and CreateView chooses among these based on the runtime type of the parent
' row. The view then builds ten columns of its own over the table columns, and NewRow wraps each
' inner table row in a SORTOPTBERRowView whose properties go through the view columns.
Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants
Imports ObroFen.Data

Imports System.Xml.Serialization
Imports ObroFen.Persistence

Imports ObroFen.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.ABFR

    ''' <summary>
    ''' Every constructor passes the same view name, "ABFR_SORTOPTBER", to the base class. The view
    ''' differs only in its source: a table, or a parent row together with a relation.
    ''' </summary>
    Public Class SORTOPTBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The table name "SORTOPTBER" passed to the base constructor is the same string that
        ''' CreateView's partner, the view's CreateColumns, uses as the key into _tables to find
        ''' this table again.
        ''' </summary>
        Public Class SORTOPTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless and protected, so outside code cannot call it. Clone uses it to get a
            ''' bare instance that has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SORTOPTBER")
                ' Field initializers run right after MyBase.New returns, so the column fields
                ' already exist at this point. AddColumns must therefore stay after the base call.
                ' InitClass then runs on a table that already holds all thirteen columns.
                AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' The usual constructor, which ties the new table to its parent ABFR table. It
            ''' performs the same column setup as the protected constructor, in the same order.
            ''' </summary>
            Public Sub New(ByVal parentTable As ABFRView.ABFRTable)
                MyBase.New("SORTOPTBER", parentTable)
                AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor, which brings its own freshly
            ''' built column objects. InitClone receives that instance and returns the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New SORTOPTBERTable)
            End Function

            ''' <summary>
            ''' Registration order sets column positions: PKEY first, then REFPKEY and IDX, then the
            ''' ID group, then the VALUE group. Every column added here is a public field, so rows
            ''' and the view can reach it directly.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the parent row's runtime type; the first match wins.
            ''' With no parent, the result is a root view over this table. For example, an
            ''' ABFRTable.ABFRRow plus a relation reaches the third branch and yields New
            ''' SORTOPTBERView(row, relation). A SORTOPTBERRow or SORTOPTBERRowView parent yields a
            ''' view nested under another row of the same kind.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' A missing parent row ignores parentRelation and builds the view directly over
                ' this table.
                If parentRow Is Nothing Then
                    Return New SORTOPTBERView(Me)
                ElseIf (parentRow IsNot Nothing) AndAlso (TypeOf parentRow Is ABFRView.ABFRRowView) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
                ElseIf (parentRow IsNot Nothing) AndAlso (TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)

                ElseIf (parentRow IsNot Nothing) AndAlso (TypeOf parentRow Is SORTOPTBERView.SORTOPTBERRowView) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, SORTOPTBERView.SORTOPTBERRowView), parentRelation)
                ElseIf (parentRow IsNot Nothing) AndAlso (TypeOf parentRow Is SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow) Then
                    Return New SORTOPTBERView(DirectCast(parentRow, SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow), parentRelation)

                Else
                    ' Any other parent type, including rows of unrelated tables, is handled by the
                    ' base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Every row created through NewRow passes through here, so each new row starts with
            ''' its primary key column equal to its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                ' The key is written after MyBase.InitRow, so the row is returned holding the
                ' value assigned here.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a typed SORTOPTBERRow bound to this table and runs it through InitRow so the
            ''' key is filled before the caller sees the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New SORTOPTBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same type that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SORTOPTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the table as DERIVED to code that checks the table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.DERIVED
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to SORTOPTBERTable to reach its column object. A row
            ''' held by any other container type throws InvalidCastException on first access. A row
            ''' with no container throws NullReferenceException at the field access.
            ''' </summary>
            Public Class SORTOPTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SORTOPTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Filled with the RowIdentifier by InitRow. Assigning through the setter replaces
                ''' that value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written like the other columns; nothing in this class fills it
                ''' automatically.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer column; a new row reads 0 here because the column default is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB form one group of String columns.
                ''' The VALUE group below mirrors them suffix for suffix.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).IDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as ID: a cast to the table, then Get or Set on the column field.
                ''' </summary>
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' First column of the VALUE group, which has the same five suffixes as the ID
                ''' group.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the thirteen row properties, matching the last column that AddColumns
                ''' registers.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, SORTOPTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SORTOPTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Instance fields, so each table instance, including every clone, owns its own column
            ''' objects. Only PKEY carries IsPKey = True.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Defaults to 0, while every String column defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        End Class

        ''' <summary>
        ''' Root view over an existing table; CreateView uses this when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As SORTOPTBERTable)
            MyBase.New("ABFR_SORTOPTBER", mt)
        End Sub

        ''' <summary>
        ''' The four parented constructors match the four typed branches in CreateView, one per
        ''' parent row type.
        ''' </summary>
        Public Sub New(ByVal parentRow As ABFRView.ABFRRowView, ByVal relation As ModelRelation)
            MyBase.New("ABFR_SORTOPTBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ABFRView.ABFRTable.ABFRRow, ByVal relation As ModelRelation)
            MyBase.New("ABFR_SORTOPTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Allows a SORTOPTBER row view to act as the parent, which nests rows of this kind under
        ''' one another.
        ''' </summary>
        Public Sub New(ByVal parentRow As SORTOPTBERRowView, ByVal relation As ModelRelation)
            MyBase.New("ABFR_SORTOPTBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SORTOPTBERTable.SORTOPTBERRow, ByVal relation As ModelRelation)
            MyBase.New("ABFR_SORTOPTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Exposes ten of the thirteen table columns: every ID and VALUE column. PKEY, REFPKEY and
        ''' IDX get no view column. Each view column takes the name of its source column with the
        ''' prefix SORTOPTBER_.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry under "SORTOPTBER" is not a
            ' SORTOPTBERTable.
            Dim tableColumns As SORTOPTBERView.SORTOPTBERTable = DirectCast(_tables.Value("SORTOPTBER"), SORTOPTBERView.SORTOPTBERTable)


            ' Each view column is built from its name, the matching table column and two Nothing
            ' arguments, and is then added to the view's columns in the same order as in the
            ' table.
            Me._SORTOPTBER_IDColumn = New ModelColumn(Of String, String)("SORTOPTBER_ID", tableColumns.IDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_IDColumn)

            Me._SORTOPTBER_IDFICColumn = New ModelColumn(Of String, String)("SORTOPTBER_IDFIC", tableColumns.IDFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_IDFICColumn)

            Me._SORTOPTBER_IDQMODEColumn = New ModelColumn(Of String, String)("SORTOPTBER_IDQMODE", tableColumns.IDQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_IDQMODEColumn)

            Me._SORTOPTBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SORTOPTBER_IDINFOCONDPARAM", tableColumns.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_IDINFOCONDPARAMColumn)

            Me._SORTOPTBER_IDDBColumn = New ModelColumn(Of String, String)("SORTOPTBER_IDDB", tableColumns.IDDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_IDDBColumn)

            ' The VALUE group follows the ID group, keeping the table's order.
            Me._SORTOPTBER_VALUEColumn = New ModelColumn(Of String, String)("SORTOPTBER_VALUE", tableColumns.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_VALUEColumn)

            Me._SORTOPTBER_VALUEFICColumn = New ModelColumn(Of String, String)("SORTOPTBER_VALUEFIC", tableColumns.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_VALUEFICColumn)

            Me._SORTOPTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SORTOPTBER_VALUEQMODE", tableColumns.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_VALUEQMODEColumn)

            Me._SORTOPTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SORTOPTBER_VALUEINFOCONDPARAM", tableColumns.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_VALUEINFOCONDPARAMColumn)

            ' The tenth and last view column; the table's PKEY, REFPKEY and IDX have no
            ' counterpart here.
            Me._SORTOPTBER_VALUEDBColumn = New ModelColumn(Of String, String)("SORTOPTBER_VALUEDB", tableColumns.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SORTOPTBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' The backing fields are assigned only in CreateColumns, so each property returns Nothing
        ''' until that method has run.
        ''' </summary>
        Protected _SORTOPTBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_IDColumn
            End Get
        End Property

        Protected _SORTOPTBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_IDFICColumn
            End Get
        End Property

        Protected _SORTOPTBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_IDQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Same pattern: a protected field set in CreateColumns and a read-only accessor used by
        ''' SORTOPTBERRowView.
        ''' </summary>
        Protected _SORTOPTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Protected _SORTOPTBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' First accessor of the VALUE group, which SORTOPTBERRowView.SORTOPTBER_VALUE reads
        ''' through.
        ''' </summary>
        Protected _SORTOPTBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_VALUEColumn
            End Get
        End Property

        Protected _SORTOPTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_VALUEFICColumn
            End Get
        End Property

        Protected _SORTOPTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _SORTOPTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last view column accessor, used by SORTOPTBERRowView.SORTOPTBER_VALUEDB.
        ''' </summary>
        Protected _SORTOPTBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SORTOPTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _SORTOPTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view. The inner row must be a
        ''' SORTOPTBERRow, or DirectCast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New SORTOPTBERRowView(Me, DirectCast(innerRow, SORTOPTBERTable.SORTOPTBERRow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow(innerRow) constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SORTOPTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to SORTOPTBERView and reads or writes through that view's
        ''' SORTOPTBER_ column. A row view held by another container type therefore throws on
        ''' access. The DisplayName attributes supply the labels shown for the columns.
        ''' </summary>
        Public Class SORTOPTBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Labelled "ID" without its SORTOPTBER_ prefix; most properties here follow this
            ''' pattern of using the table column's own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property SORTOPTBER_ID() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property SORTOPTBER_IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property SORTOPTBER_IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property SORTOPTBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")>
            Public Property SORTOPTBER_IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label is "SORTOPTBER_DESC" rather than "VALUE", so a search for this column by
            ''' display name must use that text.
            ''' </summary>
            <System.ComponentModel.DisplayName("SORTOPTBER_DESC")>
            Public Property SORTOPTBER_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns to the usual pattern: the label is the bare table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property SORTOPTBER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property SORTOPTBER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare column name, like the ID group.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property SORTOPTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The label is "SORTOPTBER" rather than "VALUEDB", so this column appears under the
            ''' bare table name in display lists.
            ''' </summary>
            <System.ComponentModel.DisplayName("SORTOPTBER")>
            Public Property SORTOPTBER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, SORTOPTBERView).SORTOPTBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

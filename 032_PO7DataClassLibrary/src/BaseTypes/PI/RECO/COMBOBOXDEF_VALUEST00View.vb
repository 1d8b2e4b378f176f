' Defines a table with two string columns, BEZEICHNUNG tagged "DESC" and PKEY tagged "KEY", plus
' three bookkeeping columns: a row GUID flagged as primary key, a parent GUID and an integer row
' index. It also defines a typed row over that table, and a view whose prefixed columns each wrap
' one table column. The table's CreateView picks a view constructor from the runtime type of the
' parent row. The view's NewRow wraps each table row in a row view whose properties read and write
' through the view columns. The view column fields are set only in CreateColumns, so the column
' properties return Nothing before it has run.
Option Compare Binary
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports Lib04.DisplayTextConverters

Namespace BaseTypes.PI.RECO

    Partial Public Class COMBOBOXDEF_VALUEST00View
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Assigned only in CreateColumns. Each view column wraps the table column of the same base
        ''' name.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view straight over a table with no parent row. Every constructor passes the
        ''' same view name to the base.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST00Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)

        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent. Each
        ''' forwards the name, row and relation unchanged, so CreateView can call the matching
        ''' overload without a further cast.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same type is accepted as parent, so the constructor allows these values to
        ''' be nested under one another.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the table under the key "COMBOBOXDEF_VALUEST00" and casts it. If that entry is
        ''' of another type, CType throws InvalidCastException before any column is added.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim localTable As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = CType(_tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)

            ' A view column name is the table name, an underscore and the table column name. For
            ' example, BEZEICHNUNG becomes COMBOBOXDEF_VALUEST00_BEZEICHNUNG, which matches the
            ' row view property name.
            _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", localTable.BEZEICHNUNGColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)

            _COMBOBOXDEF_VALUEST00_PKEYColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", localTable.PKEYColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_PKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' Casts the inner row to this table's row type, so passing a row from another table throws
        ''' InvalidCastException rather than producing a mismatched row view.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        ''' <summary>
        ''' Reports the row view type, while the table's own RowType reports the plain table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property


        ''' <summary>
        ''' Holds the stored data. Its typed column fields are what the view columns and the row
        ''' accessors resolve to.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Visual Basic runs these initializers right after the MyBase.New call and before the
            ''' rest of the constructor, so AddColumns always finds both fields set.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As New Generic.ModelColumn(Of String)("BEZEICHNUNG")
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY")

            ''' <summary>
            ''' Parameterless and protected. It is used by Clone and sets no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST00")
                ' Columns are registered before InitClass, so InitClass sees the full column set.
                AddColumns()

                InitClass()
            End Sub

            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a fresh table from the parameterless constructor to InitClone. That table
            ''' already has its columns but no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00Table)
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order: the two data columns, then the row GUID, the
            ''' parent GUID and the row index. The ColFunction tags mark BEZEICHNUNG as "DESC" and
            ''' PKEY as "KEY".
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(BEZEICHNUNGColumn)

                BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
                Columns.Add(PKEYColumn)

                PKEYColumn.ExtendedProperties("ColFunction") = "KEY"
                ' The row GUID column, not PKEY, is the one flagged IsPKey.
                Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier") With {.IsPKey = True})

                ' Looks the column up again by table and column name to set its flag, since the
                ' new column was not kept in a variable.
                Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New ObroFen.Data.GuidColumn("¤ParentRowIdentifier"))

                Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
                ' The integer row index column gets no extended properties.
                Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)("¤RowIndex"))
            End Sub

            ''' <summary>
            ''' With no parent row, it returns a top-level view and ignores parentRelation.
            ''' Otherwise the checks run in order and the first matching runtime type picks the
            ''' constructor. For example, a COMBOBOXDEFRowView parent uses the first parent
            ''' overload. Any other parent type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation as ModelRelation, parentRow as ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                Else
                    If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView
                        Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                    Else If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                        Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                    Else If TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView
                        Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                    Else If TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row
                        Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                    Else
                        Return MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If
            End Function
            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column and returns the same row
            ''' instance.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow, so its primary key value already equals
            ''' its RowIdentifier when the caller receives it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Defined
                End Get
            End Property

            ''' <summary>
            ''' A typed row whose accessors cast _container to this table type to reach the column
            ''' fields.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the BEZEICHNUNG column through the owning table's column field
                ''' rather than by name.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                    End Set
                End Property


            End Class

        End Class


        Partial Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits ModelRowView


            ''' <summary>
            ''' The DisplayName attribute shows the short column name instead of the prefixed
            ''' property name. The value flows through the view column to the table column.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Same pattern for PKEY. Writing here goes through the view column to the table's PKEY
            ''' column, not to the GUID primary key.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property COMBOBOXDEF_VALUEST00_PKEY As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace

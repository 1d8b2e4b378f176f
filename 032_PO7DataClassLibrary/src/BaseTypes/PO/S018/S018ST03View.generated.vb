' Defines table S018ST03, which can be built under an S018Table, and a view over that table.
' S018ST03Table holds eight typed columns. It keys each new row with its RowIdentifier, and in
' CreateView it picks a view constructor from the runtime type of the parent row. S018ST03View
' looks the table up in its _tables map and projects two of its columns, COMBOBOXITEM and
' COMBOBOXITEMCOLOR, as S018ST03_-prefixed view columns. S018ST03Row works through the table's
' column fields and S018ST03RowView through the view's, each by casting its container, so these
' types only work paired with each other.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PO.S018

    Public Class S018ST03View
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Both view columns are assigned only in CreateColumns and are Nothing before it runs.
        ''' S018ST03RowView reaches them through the two public properties below.
        ''' </summary>
        Protected _S018ST03_COMBOBOXITEMColumn As ModelColumn(Of String, String)
        Protected _S018ST03_COMBOBOXITEMCOLORColumn As ModelColumn(Of Double, Double)

        ''' <summary>
        ''' Top-level view over a table with no parent row; CreateView takes this path when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As S018ST03View.S018ST03Table)
            MyBase.New("S018_S018ST03", mt)
        End Sub

        ''' <summary>
        ''' Every constructor uses the view name "S018_S018ST03". The parent-row overloads accept
        ''' S018 rows or row views, or S018ST03 ones for relations whose parent is itself an
        ''' S018ST03 row.
        ''' </summary>
        Public Sub New(parentRow As S018View.S018RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST03", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S018View.S018Table.S018Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST03", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S018ST03View.S018ST03RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST03", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S018ST03View.S018ST03Table.S018ST03Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST03", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the entry under "S018ST03" is another
            ' ModelTable type. PKEY, the reference keys and IDX are not projected into the view.
            Dim parentTable As S018ST03View.S018ST03Table = DirectCast(_tables("S018ST03"), S018ST03View.S018ST03Table)

            ' Bound to the table's COMBOBOXITEMColumn with a Nothing default, matching the table
            ' column. Each view column is added right after it is built, so COMBOBOXITEM sits
            ' first in the view's Columns.
            Me._S018ST03_COMBOBOXITEMColumn = New ModelColumn(Of String, String)("S018ST03_COMBOBOXITEM", parentTable.COMBOBOXITEMColumn, Nothing, CType(Nothing, String))

            Me.Columns.Add(Me._S018ST03_COMBOBOXITEMColumn)
            ' Bound to COMBOBOXITEMCOLORColumn with a Double.NaN default, like the table column,
            ' and added second.
            Me._S018ST03_COMBOBOXITEMCOLORColumn = New ModelColumn(Of Double, Double)("S018ST03_COMBOBOXITEMCOLOR", parentTable.COMBOBOXITEMCOLORColumn, Nothing, Double.NaN)

            Me.Columns.Add(Me._S018ST03_COMBOBOXITEMCOLORColumn)
        End Sub

        Public ReadOnly Property S018ST03_COMBOBOXITEMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._S018ST03_COMBOBOXITEMColumn
            End Get
        End Property
        Public ReadOnly Property S018ST03_COMBOBOXITEMCOLORColumn() As ModelColumn(Of Double, Double)
            Get
                Return Me._S018ST03_COMBOBOXITEMCOLORColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in an S018ST03RowView. The cast fails for any inner row that is not an
        ''' S018ST03Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New S018ST03View.S018ST03RowView(Me, DirectCast(innerRow, S018ST03View.S018ST03Table.S018ST03Row))
        End Function

        ''' <summary>
        ''' Must name the same type NewRow builds; changing one without the other breaks the
        ''' pairing.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S018ST03View.S018ST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage side: the view reads the COMBOBOXITEM and COMBOBOXITEMCOLOR column objects
        ''' straight from these public fields.
        ''' </summary>
        Public Class S018ST03Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' ReadOnly fields can only be set in a constructor, so both constructors repeat the
            ''' whole column setup.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' Created with a Nothing default, not an empty string.
            ''' </summary>
            Public ReadOnly COMBOBOXITEMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Defaults to Double.NaN, which compares unequal even to itself, so an unset colour is
            ''' detected with Double.IsNaN.
            ''' </summary>
            Public ReadOnly COMBOBOXITEMCOLORColumn As ModelColumn(Of Double)

            ''' <summary>
            ''' Protected and parameterless; Clone uses it to get a table that no S018Table is
            ''' passed to.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S018ST03")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", CType(Nothing, String))
                ' PKEY is the only column flagged IsPKey in this class.
                Me.PKEYColumn.IsPKey = True
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", CType(Nothing, String))
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", CType(Nothing, String))
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", CType(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM", CType(Nothing, String))
                Me.COMBOBOXITEMCOLORColumn = New ModelColumn(Of Double)("COMBOBOXITEMCOLOR", Double.NaN)
                ' AddColumns has to follow the assignments above, or it would add Nothing entries.
                ' InitClass runs after the columns are in place.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Identical column setup, but the owning S018Table is also passed to the base; keep
            ''' both constructors in step.
            ''' </summary>
            Public Sub New(parentTable As S018View.S018Table)
                MyBase.New("S018ST03", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", CType(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", CType(Nothing, String))
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", CType(Nothing, String))
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", CType(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM", CType(Nothing, String))
                Me.COMBOBOXITEMCOLORColumn = New ModelColumn(Of Double)("COMBOBOXITEMCOLOR", Double.NaN)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty table through the Protected constructor and passes it to InitClone,
            ''' so no S018Table is passed to the clone's constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S018ST03View.S018ST03Table())
            End Function

            ''' <summary>
            ''' Fixes column positions in Columns: PKEY at the first position, COMBOBOXITEM seventh,
            ''' COMBOBOXITEMCOLOR eighth and last.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.COMBOBOXITEMColumn)
                Me.Columns.Add(Me.COMBOBOXITEMCOLORColumn)
            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow. Nothing gives a top-level view, the
            ''' four listed row types each get their matching constructor with parentRelation, and
            ''' any other type goes to the base implementation. For example, an
            ''' S018View.S018Table.S018Row takes the third check and yields a view built from that
            ''' row and the relation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S018ST03View(Me)
                ElseIf TypeOf parentRow Is S018View.S018RowView Then
                    Return New S018ST03View(DirectCast(parentRow, S018View.S018RowView), parentRelation)
                ElseIf TypeOf parentRow Is S018View.S018Table.S018Row Then
                    Return New S018ST03View(DirectCast(parentRow, S018View.S018Table.S018Row), parentRelation)
                ElseIf TypeOf parentRow Is S018ST03View.S018ST03RowView Then
                    Return New S018ST03View(DirectCast(parentRow, S018ST03View.S018ST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is S018ST03View.S018ST03Table.S018ST03Row Then
                    Return New S018ST03View(DirectCast(parentRow, S018ST03View.S018ST03Table.S018ST03Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the primary-key column, so each new row is
                ' keyed before callers touch it. Setting PKEY afterwards replaces that value.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Rows created here always pass through InitRow, so they are returned already
                ' keyed.
                Return InitRow(New S018ST03View.S018ST03Table.S018ST03Row(Me))
            End Function

            ''' <summary>
            ''' Table-side row type; the view's RowType reports S018ST03RowView instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S018ST03View.S018ST03Table.S018ST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports enumTableKind.Documented, the same kind S018ST02Table reports.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Documented
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to S018ST03Table to find its column. A row held by
            ''' another container type throws InvalidCastException on first access.
            ''' </summary>
            Public Class S018ST03Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As S018ST03View.S018ST03Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).IDXColumn, value)
                    End Set
                End Property
                Public Property COMBOBOXITEM() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).COMBOBOXITEMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).COMBOBOXITEMColumn, value)
                    End Set
                End Property
                Public Property COMBOBOXITEMCOLOR() As Double
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST03View.S018ST03Table).COMBOBOXITEMCOLORColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(DirectCast(MyBase._container, S018ST03View.S018ST03Table).COMBOBOXITEMCOLORColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class S018ST03RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName shows "COMBOBOXITEM" to System.ComponentModel consumers instead of the
            ''' prefixed property name.
            ''' </summary>
            <DisplayName("COMBOBOXITEM")>
            Public Property S018ST03_COMBOBOXITEM() As String
                Get
                    ' Reads through the view's column, so _container must be an S018ST03View whose
                    ' CreateColumns has already run.
                    Return Me.Get(Of String)(DirectCast(Me._container, S018ST03View).S018ST03_COMBOBOXITEMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, S018ST03View).S018ST03_COMBOBOXITEMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled "COMBOBOXITEMCOLOR" for System.ComponentModel consumers.
            ''' </summary>
            <DisplayName("COMBOBOXITEMCOLOR")>
            Public Property S018ST03_COMBOBOXITEMCOLOR() As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, S018ST03View).S018ST03_COMBOBOXITEMCOLORColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, S018ST03View).S018ST03_COMBOBOXITEMCOLORColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace

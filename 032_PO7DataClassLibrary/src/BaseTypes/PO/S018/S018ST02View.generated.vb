' Defines table S018ST02, which can be built under an S018Table, and a view over that table.
' S018ST02Table holds seven typed columns. It gives each new row its RowIdentifier as primary key,
' and in CreateView it picks a view constructor from the runtime type of the parent row.
' S018ST02View looks the table up in its _tables map and projects only COLOR, as the view column
' S018ST02_COLOR. S018ST02Row reaches the table's column fields and S018ST02RowView reaches the
' view's, each by casting its container, so these row types only work paired with their own table
' and view.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PO.S018

    ''' <summary>
    ''' The view is named "S018_S018ST02" in every constructor. Only the source changes: either a
    ''' table, or a parent row plus a relation.
    ''' </summary>
    Public Class S018ST02View
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Assigned only in CreateColumns. Until that has run, S018ST02_COLORColumn returns Nothing
        ''' and S018ST02RowView's COLOR property has no column to read.
        ''' </summary>
        Protected _S018ST02_COLORColumn As ModelColumn(Of Double, Double)

        ''' <summary>
        ''' Top-level view directly over a table, with no parent row or relation; CreateView uses it
        ''' when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As S018ST02View.S018ST02Table)
            MyBase.New("S018_S018ST02", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors accept an S018 row view or row, or an S018ST02 row view
        ''' or row. The last two serve relations whose parent is itself an S018ST02 row.
        ''' </summary>
        Public Sub New(parentRow As S018View.S018RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S018View.S018Table.S018Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S018ST02View.S018ST02RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S018ST02View.S018ST02Table.S018ST02Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("S018_S018ST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' DirectCast throws InvalidCastException if the entry under "S018ST02" is some other
        ''' ModelTable type. Only COLOR is projected; PKEY, the reference keys and IDX stay on the
        ''' table and are not columns of this view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim parentTable As S018ST02View.S018ST02Table = DirectCast(_tables("S018ST02"), S018ST02View.S018ST02Table)

            ' The view column is bound to the table's COLORColumn and uses Double.NaN as its
            ' default, the same default the table column has.
            Me._S018ST02_COLORColumn = New ModelColumn(Of Double, Double)("S018ST02_COLOR", parentTable.COLORColumn, Nothing, Double.NaN)

            Me.Columns.Add(Me._S018ST02_COLORColumn)
        End Sub

        Public ReadOnly Property S018ST02_COLORColumn() As ModelColumn(Of Double, Double)
            Get
                Return Me._S018ST02_COLORColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in an S018ST02RowView. The DirectCast fails for an inner row of any
        ''' other type, so this view only works over S018ST02Table rows.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New S018ST02View.S018ST02RowView(Me, DirectCast(innerRow, S018ST02View.S018ST02Table.S018ST02Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, not the table's row type, so the two must
        ''' change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S018ST02View.S018ST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage side of the pair. The view reads this table's column objects directly through
        ''' the public ReadOnly fields below.
        ''' </summary>
        Public Class S018ST02Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' ReadOnly fields can only be assigned in a constructor, which is why both
            ''' constructors repeat the same column setup.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' Defaults to Double.NaN. NaN compares unequal to everything, itself included, so an
            ''' unset COLOR has to be tested with Double.IsNaN, not with =.
            ''' </summary>
            Public ReadOnly COLORColumn As ModelColumn(Of Double)

            ''' <summary>
            ''' Parameterless and Protected; Clone uses it to get an empty table that no S018Table
            ''' is passed to.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S018ST02")
                ' PKEY is the only column this class flags IsPKey.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", CType(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", CType(Nothing, String))
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", CType(Nothing, String))
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", CType(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.COLORColumn = New ModelColumn(Of Double)("COLOR", Double.NaN)
                ' AddColumns must run after every field above is assigned, or Nothing would be
                ' added to Columns. InitClass comes last, once the columns exist.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same column setup as the Protected constructor, except that the base also receives
            ''' the owning S018Table. Any column change must be made in both constructors.
            ''' </summary>
            Public Sub New(parentTable As S018View.S018Table)
                MyBase.New("S018ST02", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", CType(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", CType(Nothing, String))
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", CType(Nothing, String))
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", CType(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.COLORColumn = New ModelColumn(Of Double)("COLOR", Double.NaN)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh table through the Protected constructor and hands it to InitClone, so
            ''' no S018Table is passed to the clone's constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S018ST02View.S018ST02Table())
            End Function

            ''' <summary>
            ''' The order here fixes each column's position in Columns: PKEY first, COLOR seventh
            ''' and last.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.COLORColumn)
            End Sub

            ''' <summary>
            ''' Chooses the view by the runtime type of parentRow. Nothing gives a top-level view
            ''' over this table, the four known row types give a child view along parentRelation,
            ''' and any other type falls through to the base. For example, an S018View.S018RowView
            ''' parent takes the second branch and yields an S018ST02View built from that row view
            ''' and relation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S018ST02View(Me)
                ElseIf TypeOf parentRow Is S018View.S018RowView Then
                    Return New S018ST02View(DirectCast(parentRow, S018View.S018RowView), parentRelation)
                ElseIf TypeOf parentRow Is S018View.S018Table.S018Row Then
                    Return New S018ST02View(DirectCast(parentRow, S018View.S018Table.S018Row), parentRelation)
                ElseIf TypeOf parentRow Is S018ST02View.S018ST02RowView Then
                    Return New S018ST02View(DirectCast(parentRow, S018ST02View.S018ST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is S018ST02View.S018ST02Table.S018ST02Row Then
                    Return New S018ST02View(DirectCast(parentRow, S018ST02View.S018ST02Table.S018ST02Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's RowIdentifier into the primary-key column, so a fresh row
                ' already has a key before any caller sets PKEY. A later assignment to PKEY
                ' overwrites it.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row created here passes through InitRow, so it is keyed before it is
                ' returned.
                Return InitRow(New S018ST02View.S018ST02Table.S018ST02Row(Me))
            End Function

            ''' <summary>
            ''' Table-side row type, as opposed to the view's RowType, which reports
            ''' S018ST02RowView.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S018ST02View.S018ST02Table.S018ST02Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Documented
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to S018ST02Table to reach its column object. A row
            ''' held by any other container type therefore throws InvalidCastException on first
            ''' property access.
            ''' </summary>
            Public Class S018ST02Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As S018ST02View.S018ST02Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).IDXColumn, value)
                    End Set
                End Property
                Public Property COLOR() As Double
                    Get
                        Return Me.Get(DirectCast(MyBase._container, S018ST02View.S018ST02Table).COLORColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(DirectCast(MyBase._container, S018ST02View.S018ST02Table).COLORColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class S018ST02RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName gives this property the label "COLOR" for System.ComponentModel
            ''' consumers, in place of the property name S018ST02_COLOR.
            ''' </summary>
            <DisplayName("COLOR")>
            Public Property S018ST02_COLOR() As Double
                Get
                    ' Goes through the view's column, not the table's COLORColumn. _container must
                    ' therefore be an S018ST02View whose CreateColumns has already run.
                    Return Me.Get(Of Double)(DirectCast(Me._container, S018ST02View).S018ST02_COLORColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, S018ST02View).S018ST02_COLORColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace

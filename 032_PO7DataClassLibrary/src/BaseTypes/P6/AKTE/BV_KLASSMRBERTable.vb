' Defines a view class for the sub-table "BV_KLASSMRBER", with its table and row classes nested
' inside it. The table adds a string PKEY flagged IsPKey, a string REFPKEY and an integer IDX.
' Both table constructors add these columns and then call InitClass. NewRow sends each new row
' through InitRow, which gives it its RowIdentifier as its key. CreateView chooses a view
' constructor from the parent row's runtime type, and the view's NewRow wraps inner table rows in
' BV_KLASSMRBERRowView objects.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE
    ''' <inheritdocs cref="BV_KLASSMRBERTable"/>
    Partial Public Class BV_KLASSMRBERView
        Inherits ObroFen.Data.Specialized.ModelView
    
        ''' <summary>
        ''' Builds a view over the whole table named "AKTE_BV_KLASSMRBER". CreateView uses it when
        ''' the parent row is Nothing.
        ''' </summary>
        Sub New(mt As BV_KLASSMRBERTable)
            MyBase.New("AKTE_BV_KLASSMRBER", mt)
        End Sub

        ''' <summary>
        ''' This and the next three constructors each take one of the parent types CreateView can
        ''' pass on: an AKTE row view, an AKTE row, or a row view or row of this table. They all use
        ''' the same view name.
        ''' </summary>
        Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
            MyBase.New("AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
            MyBase.New("AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        Sub New(parentRow As BV_KLASSMRBERView.BV_KLASSMRBERRowView, relation As ModelRelation)
            MyBase.New("AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        Sub New(parentRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow, relation As ModelRelation)
            MyBase.New("AKTE_BV_KLASSMRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Adds no columns here; the nested table's AddColumns does that.
        ''' </summary>
        Protected Overrides Sub CreateColumns()


        End Sub

        ''' <summary>
        ''' The inner row must be a BV_KLASSMRBERRow, or the DirectCast fails with
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_KLASSMRBERRowView(Me, DirectCast(innerRow, BV_KLASSMRBERTable.BV_KLASSMRBERRow))
        End Function

        ''' <summary>
        ''' Row view type for the view, unlike the table's RowType, which gives the plain row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_KLASSMRBERRowView)
            End Get
        End Property


        Partial Public Class BV_KLASSMRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            '#####     Column Definitions

            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' The protected parameterless constructor creates a table without a parent; Clone
            ''' relies on it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_KLASSMRBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the public way to build the table, attached under an AKTE parent table.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("BV_KLASSMRBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts as a new, parentless table with its own column fields. InitClone
            ''' then works on it and its result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_KLASSMRBERView.BV_KLASSMRBERTable())
            End Function

            ''' <summary>
            ''' The row properties read these same field instances; they are added in the order
            ''' PKEY, REFPKEY, IDX.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)

            End Sub
''' <summary>
''' creates a view on this table
''' </summary>
''' <param name="parentRelation">parent Relation of the view or nothing</param>
''' <param name="parentRow">row in parent table or nothing</param>
''' <returns>a view on this table</returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Without a parent row, parentRelation goes unused and the view covers the whole
                ' table.
                If parentRow Is Nothing Then
                    Return New BV_KLASSMRBERView(Me)
                Else
                    ' The first matching type check returns. A parent row that matches none of
                    ' them goes to the base CreateView.
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New BV_KLASSMRBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New BV_KLASSMRBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    End If
                    If TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERRowView Then
                        Return New BV_KLASSMRBERView(DirectCast(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERRowView), parentRelation)
                    End If
                    If TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow Then
                        Return New BV_KLASSMRBERView(DirectCast(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow), parentRelation)
                    End If

                End If
                ' Reached only with a non-Nothing parent row of a type not listed above.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                Call MyBase.InitRow(result)

                ' Runs after the base InitRow. It sets the base's PrimaryKeyColumn from
                ' RowIdentifier, so each new row already has a key.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Building a BV_KLASSMRBERRow with New alone skips InitRow and leaves its key
                ' unset, so rows should be created here.
                Return InitRow(New BV_KLASSMRBERRow(Me))
            End Function

            Partial Public Class BV_KLASSMRBERRow
                Inherits ObroFen.Data.ModelRow
                ' Elemente hinzufügen

                Public Sub New(table As BV_KLASSMRBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each getter and setter casts _container to BV_KLASSMRBERTable to find its column
                ''' field. A row in a container of any other type makes the cast throw.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_KLASSMRBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, BV_KLASSMRBERTable).PKEYColumn, Value)


                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_KLASSMRBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, BV_KLASSMRBERTable).REFPKEYColumn, Value)

                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BV_KLASSMRBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(DirectCast(_container, BV_KLASSMRBERTable).IDXColumn, Value)

                    End Set
                End Property
            End Class

            ''' <summary>
            ''' Plain row type for the table, unlike the view's row view type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_KLASSMRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports SubTable as the table kind, in line with its construction under an AKTE
            ''' parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
        End Class
    End Class
End Namespace

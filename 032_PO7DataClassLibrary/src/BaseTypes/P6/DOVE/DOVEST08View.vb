' Defines a typed data model for the DOVEST08 table and a view over it, built on ObroFen.Data.
' DOVEST08Table declares seven columns and creates DOVEST08Row objects whose primary key is seeded
' from the row identifier. DOVEST08View exposes only three of those columns, T22LND, T22COLOR and
' T22BEM, under "DOVEST08_"-prefixed names, and DOVEST08RowView reads and writes them through the
' view. A view comes either straight from a table or through CreateView, which picks the
' constructor that matches the runtime type of the parent row. Every view here is registered under
' the name "DOVE_DOVEST08".
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.DOVE

    Partial Public Class DOVEST08View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

        ''' <summary>
        ''' Whole-table view; CreateView uses this overload when it gets no parent row. All five
        ''' constructors pass the same view name, so a change to it has to be made in each of them.
        ''' </summary>
        Public Sub New(ByVal mt As DOVEST08Table)
            MyBase.New("DOVE_DOVEST08", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent, one for each
        ''' type CreateView tests for: the DOVE row view, the DOVE table row, and this view's own
        ''' row view and table row.
        ''' </summary>
        Public Sub New(parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST08", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST08", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOVEST08RowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST08", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOVEST08Table.DOVEST08Row, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST08", parentRow, relation)
        End Sub

#End Region

#Region "Columns"

        ''' <summary>
        ''' Only CreateColumns assigns these fields, so they and the public column properties below
        ''' are Nothing until it has run.
        ''' </summary>
        Protected _DOVEST08_T22LNDColumn As ModelColumn(Of String, String)
        Protected _DOVEST08_T22COLORColumn As ModelColumn(Of Double, Double)
        Protected _DOVEST08_T22BEMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Looks up the table registered as "DOVEST08" in _tables and binds one view column to each
        ''' of its three data columns, leaving PKEY, REFPKEY, REFPKEYMAIN and IDX out of the view.
        ''' DirectCast throws if that entry is not a DOVEST08Table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            'Tables and Columns
            Dim mt As DOVEST08Table = DirectCast(_tables.Value("DOVEST08"), DOVEST08Table)

            ' Each view column takes the table column name with a "DOVEST08_" prefix, e.g. T22LND
            ' becomes DOVEST08_T22LND, which matches the property names on DOVEST08RowView.
            _DOVEST08_T22LNDColumn = New ModelColumn(Of String, String)("DOVEST08_T22LND", mt.T22LNDColumn)
            Columns.Add(_DOVEST08_T22LNDColumn)
            _DOVEST08_T22COLORColumn = New ModelColumn(Of Double, Double)("DOVEST08_T22COLOR", mt.T22COLORColumn)
            Columns.Add(_DOVEST08_T22COLORColumn)
            _DOVEST08_T22BEMColumn = New ModelColumn(Of String, String)("DOVEST08_T22BEM", mt.T22BEMColumn)
            Columns.Add(_DOVEST08_T22BEMColumn)
        End Sub

        ''' <summary>
        ''' DOVEST08RowView casts its container to this view and passes these columns to Get and
        ''' Set.
        ''' </summary>
        Public ReadOnly Property DOVEST08_T22LNDColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEST08_T22LNDColumn
            End Get
        End Property
        Public ReadOnly Property DOVEST08_T22COLORColumn() As ModelColumn(Of Double, Double)
            Get
                Return _DOVEST08_T22COLORColumn
            End Get
        End Property
        Public ReadOnly Property DOVEST08_T22BEMColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEST08_T22BEMColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a DOVEST08RowView bound to this view; CType throws
        ''' InvalidCastException if innerRow is not a DOVEST08Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New DOVEST08RowView(Me, CType(innerRow, DOVEST08Table.DOVEST08Row))
        End Function

        ''' <summary>
        ''' Reports the row-view type, while DOVEST08Table.RowType reports the underlying
        ''' DOVEST08Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEST08RowView)
            End Get
        End Property

#End Region

#Region "Table"
        ''' <summary>
        ''' Holds the stored rows, with the key column, REFPKEY, REFPKEYMAIN and IDX alongside the
        ''' three T22 columns that the view exposes.
        ''' </summary>
        Public Class DOVEST08Table
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Columns"

            ''' <summary>
            ''' The only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly T22LNDColumn As New ModelColumn(Of String)("T22LND")
            Public ReadOnly T22COLORColumn As New ModelColumn(Of Double)("T22COLOR")
            Public ReadOnly T22BEMColumn As New ModelColumn(Of String)("T22BEM")

            ''' <summary>
            ''' Registers the columns in declaration order. Both constructors call it before
            ''' InitClass, so the full column set is in place when InitClass runs.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(T22LNDColumn)
                Columns.Add(T22COLORColumn)
                Columns.Add(T22BEMColumn)
            End Sub

#End Region

#Region "Constructors"
            'Main Table Only
            Protected Sub New()
                ' This parentless constructor is the one Clone uses to get a fresh instance for
                ' InitClone.
                MyBase.New("DOVEST08")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New("DOVEST08", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the clone on a parentless instance, so the copy is not tied to a
            ''' DOVEView.DOVETable through its constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New DOVEST08Table)
            End Function
#End Region

#Region "New Row"

            ''' <summary>
            ''' Every row made here passes through InitRow and so comes back with its key already
            ''' filled.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New DOVEST08Row(Me))
            End Function

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow and tests in the order
            ''' shown, so the first match wins. For example, a DOVEST08RowView parent gets the
            ''' DOVEST08RowView overload, with parentRelation passed on.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim res As ObroFen.Data.ModelView
                ' With no parent row the result is a whole-table view, and parentRelation is not
                ' used.
                If IsNothing(parentRow) Then
                    res = New DOVEST08View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    res = New DOVEST08View(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    res = New DOVEST08View(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST08RowView Then
                    res = New DOVEST08View(DirectCast(parentRow, DOVEST08RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST08Row Then
                    res = New DOVEST08View(DirectCast(parentRow, DOVEST08Row), parentRelation)
                Else
                    ' Any other parent type is handed to the base implementation.
                    res = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return res
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, so a new row starts with
            ''' a key equal to its identifier until PKEY is set to something else.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(DOVEST08Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Stored
                End Get
            End Property

            ''' <summary>
            ''' Each typed property casts the owning container to DOVEST08Table and goes through
            ''' that table's column object, so the cast throws if the row sits in any other table
            ''' type.
            ''' </summary>
            Public Class DOVEST08Row : Inherits ObroFen.Data.ModelRow
                Public Sub New(table As DOVEST08Table)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Starts out holding the RowIdentifier value written by InitRow; assigning it
                ''' replaces that value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST08Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST08Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST08Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(_container, DOVEST08Table).IDXColumn, value)
                    End Set
                End Property
                Public Property T22LND As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).T22LNDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST08Table).T22LNDColumn, value)
                    End Set
                End Property
                Public Property T22COLOR As Double
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).T22COLORColumn)
                    End Get
                    Set(value As Double)
                        Me.[Set](CType(_container, DOVEST08Table).T22COLORColumn, value)
                    End Set
                End Property
                Public Property T22BEM As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST08Table).T22BEMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST08Table).T22BEMColumn, value)
                    End Set
                End Property
            End Class

#End Region

        End Class
#End Region

        Partial Public Class DOVEST08RowView : Inherits ModelRowView

#Region "Convenience Properties"



            ''' <summary>
            ''' DisplayName gives the short column name in place of the prefixed property name
            ''' wherever System.ComponentModel property descriptors are read, such as in data-bound
            ''' grids.
            ''' </summary>
            <System.ComponentModel.DisplayName("T22LND")>
            Public Property DOVEST08_T22LND As String
                Get
                    Return Me.[Get](CType(_container, DOVEST08View).DOVEST08_T22LNDColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, DOVEST08View).DOVEST08_T22LNDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Typed as Double at every step, from the table column through the view column to this
            ''' property.
            ''' </summary>
            <System.ComponentModel.DisplayName("T22COLOR")>
            Public Property DOVEST08_T22COLOR As Double
                Get
                    Return Me.[Get](CType(_container, DOVEST08View).DOVEST08_T22COLORColumn)
                End Get
                Set(value As Double)
                    Me.[Set](CType(_container, DOVEST08View).DOVEST08_T22COLORColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("T22BEM")>
            Public Property DOVEST08_T22BEM As String
                Get
                    Return Me.[Get](CType(_container, DOVEST08View).DOVEST08_T22BEMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, DOVEST08View).DOVEST08_T22BEMColumn, value)
                End Set
            End Property

#End Region

        End Class
    End Class

End Namespace

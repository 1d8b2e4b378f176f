' Defines a typed data model for the DOVEST09 table and a view over it, built on ObroFen.Data.
' DOVEST09Table declares the key, REFPKEY, REFPKEYMAIN and IDX columns plus one data column,
' EMAATT, and creates DOVEST09Row objects whose key is seeded from the row identifier.
' DOVEST09View exposes only EMAATT, renamed DOVEST09_EMAATT, and DOVEST09RowView reads and writes
' it through that view column. CreateView on the table picks the view constructor that matches the
' parent row's runtime type.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.DOVE

    Partial Public Class DOVEST09View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

        ''' <summary>
        ''' Whole-table view, the one CreateView builds when no parent row is given. All five
        ''' constructors use the view name "DOVE_DOVEST09".
        ''' </summary>
        Public Sub New(ByVal mt As DOVEST09Table)
            MyBase.New("DOVE_DOVEST09", mt)
        End Sub

        ''' <summary>
        ''' These four overloads differ only in the parent's static type and match the four type
        ''' tests in CreateView.
        ''' </summary>
        Public Sub New(parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST09", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST09", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOVEST09RowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST09", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOVEST09Table.DOVEST09Row, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST09", parentRow, relation)
        End Sub

#End Region

#Region "Columns"

        ''' <summary>
        ''' Stays Nothing until CreateColumns assigns it.
        ''' </summary>
        Protected _DOVEST09_EMAATTColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Finds the table registered as "DOVEST09" in _tables and exposes its single data column;
        ''' the key, reference and IDX columns stay hidden from the view. DirectCast throws if the
        ''' entry has another type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            'Tables and Columns
            Dim mt As DOVEST09Table = DirectCast(_tables.Value("DOVEST09"), DOVEST09Table)

            ' The view column name is the table column name with a "DOVEST09_" prefix, so EMAATT
            ' becomes DOVEST09_EMAATT.
            _DOVEST09_EMAATTColumn = New ModelColumn(Of String, String)("DOVEST09_EMAATT", mt.EMAATTColumn)
            Columns.Add(_DOVEST09_EMAATTColumn)
        End Sub

        Public ReadOnly Property DOVEST09_EMAATTColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEST09_EMAATTColumn
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a DOVEST09Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New DOVEST09RowView(Me, CType(innerRow, DOVEST09Table.DOVEST09Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEST09RowView)
            End Get
        End Property

#End Region

#Region "Table"
        ''' <summary>
        ''' Stored table for the DOVEST09 rows that the view reads through.
        ''' </summary>
        Public Class DOVEST09Table
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Columns"

            ''' <summary>
            ''' The only column marked IsPKey; InitRow gives it a value on every new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly EMAATTColumn As New ModelColumn(Of String)("EMAATT")

            ''' <summary>
            ''' Runs before InitClass in both constructors, so InitClass sees all five columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(EMAATTColumn)
            End Sub

#End Region

#Region "Constructors"
            'Main Table Only
            Protected Sub New()
                MyBase.New("DOVEST09")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New("DOVEST09", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the protected parentless constructor and lets InitClone work on that
            ''' instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New DOVEST09Table)
            End Function
#End Region

#Region "New Row"

            ''' <summary>
            ''' Routing through InitRow means a row from here already carries a key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New DOVEST09Row(Me))
            End Function

            ''' <summary>
            ''' The first matching type test wins. For example, a DOVEView.DOVETable.DOVERow parent
            ''' gets the matching overload, with parentRelation passed on.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim res As ObroFen.Data.ModelView
                ' A missing parent row gives a whole-table view and leaves parentRelation unused.
                If IsNothing(parentRow) Then
                    res = New DOVEST09View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    res = New DOVEST09View(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    res = New DOVEST09View(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST09RowView Then
                    res = New DOVEST09View(DirectCast(parentRow, DOVEST09RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST09Row Then
                    res = New DOVEST09View(DirectCast(parentRow, DOVEST09Row), parentRelation)
                Else
                    ' Any parent type not tested above falls back to the base implementation.
                    res = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return res
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key column, so a new row's key
            ''' equals its identifier until PKEY is assigned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(DOVEST09Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Stored
                End Get
            End Property

            ''' <summary>
            ''' Every property casts the owning container to DOVEST09Table, which throws if the row
            ''' belongs to any other table type.
            ''' </summary>
            Public Class DOVEST09Row : Inherits ObroFen.Data.ModelRow
                Public Sub New(table As DOVEST09Table)
                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST09Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST09Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST09Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST09Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST09Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST09Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](CType(_container, DOVEST09Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(_container, DOVEST09Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The only non-key data column; it is the column DOVEST09View exposes as
                ''' DOVEST09_EMAATT.
                ''' </summary>
                Public Property EMAATT As String
                    Get
                        Return Me.[Get](CType(_container, DOVEST09Table).EMAATTColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, DOVEST09Table).EMAATTColumn, value)
                    End Set
                End Property
            End Class

#End Region

        End Class
#End Region

        Partial Public Class DOVEST09RowView : Inherits ModelRowView

#Region "Convenience Properties"



            ''' <summary>
            ''' DisplayName shows "EMAATT" instead of the prefixed property name to anything that
            ''' reads System.ComponentModel property descriptors, such as bound grids.
            ''' </summary>
            <System.ComponentModel.DisplayName("EMAATT")>
            Public Property DOVEST09_EMAATT As String
                Get
                    Return Me.[Get](CType(_container, DOVEST09View).DOVEST09_EMAATTColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, DOVEST09View).DOVEST09_EMAATTColumn, value)
                End Set
            End Property

#End Region

        End Class
    End Class

End Namespace

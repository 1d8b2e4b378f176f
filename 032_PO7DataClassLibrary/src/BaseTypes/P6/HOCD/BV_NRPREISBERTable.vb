' Defines the model table for BV_NRPREISBER records, each holding string keys PKEY and REFPKEY and
' an integer IDX. The table can stand alone or sit under a parent HOCDTable. It registers its
' three column fields, creates typed rows whose key starts as the row identifier, and builds a
' BV_NRPREISBERView suited to whatever parent row is passed in. Rows reach their column
' definitions through their owning table, so a row works only inside this table type.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports StringHlp
Imports PatConstants


Namespace BaseTypes.P6.HOCD
Partial Public Class BV_NRPREISBERView
    Public Class BV_NRPREISBERTable : Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Protected because Clone uses it to make an empty copy. VB runs the column field
        ''' initializers after MyBase.New, so AddColumns finds the columns already built.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_NRPREISBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same setup as the parameterless form, but registers the table under the given HOCD
        ''' parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As HOCDView.HOCDTable)
            MyBase.New("BV_NRPREISBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BV_NRPREISBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow, and the first matching
        ''' branch wins. Nothing gives an unfiltered view over this table, and any other row type
        ''' falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                             ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_NRPREISBERView(Me)
            ElseIf TypeOf (parentRow) Is HOCDView.HOCDRowView Then
                Return New BV_NRPREISBERView(CType(parentRow, HOCDView.HOCDRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is HOCDView.HOCDTable.HOCDRow Then
                Return New BV_NRPREISBERView(CType(parentRow, HOCDView.HOCDTable.HOCDRow), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_NRPREISBERRowView Then
                Return New BV_NRPREISBERView(CType(parentRow, BV_NRPREISBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_NRPREISBERRow Then
                Return New BV_NRPREISBERView(CType(parentRow, BV_NRPREISBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Gives the key column the row's own identifier, so a new row has a key before any
            ' caller sets PKEY.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_NRPREISBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_NRPREISBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.PatTable
            End Get
        End Property


        Public Class BV_NRPREISBERRow : Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As BV_NRPREISBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' The cast reaches the column definition held by the owning table. It throws
                    ' if the row's container is not a BV_NRPREISBERTable.
                    Return Me.Get(CType(_container, BV_NRPREISBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_NRPREISBERTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, BV_NRPREISBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_NRPREISBERTable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, BV_NRPREISBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, BV_NRPREISBERTable).IDXColumn, value)
                End Set
            End Property
        End Class

        ''' <summary>
        ''' PKEY is the only column flagged as key. Both string columns default to Nothing, and IDX
        ''' defaults to 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    End Class

End Class
End Namespace

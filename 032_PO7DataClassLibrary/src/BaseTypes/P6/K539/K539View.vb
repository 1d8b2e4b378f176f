' Builds the K539 model view over a K539Table. Constructors either build a new table from a
' document, wrap an existing table, or start from a parent row and relation. CreateColumns adds
' one K539_-prefixed view column per table column, and NewRow wraps each inner K539Row in a
' K539RowView.
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Common
Namespace BaseTypes.P6.K539
Partial Public Class K539View
        Inherits ObroFen.Data.Specialized.ModelView

        Protected _K539_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K539_EXTCDColumn As ModelColumn(Of String, String)
        Protected _K539_INFOLKOSColumn As ModelColumn(Of Integer, Integer)
        Protected _K539_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' MyClass.New forwards to the table constructor below, so a view built from a document
        ''' gets a freshly built K539Table with its child tables and relations.
        ''' </summary>
        Public Sub New(ByVal document As K539Document)
            MyClass.New(New K539Table(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table without building it, for example the one K539Table.CreateView
        ''' passes in.
        ''' </summary>
        Public Sub New(ByVal mt As K539Table)
            MyBase.New("K539", mt)
        End Sub

        ''' <summary>
        ''' Child-view forms, keyed by a parent row view or a parent table row plus the relation to
        ''' follow.
        ''' </summary>
        Public Sub New(ByVal parentRow As K539RowView, ByVal relation As ModelRelation)
            MyBase.New("K539", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K539Table.K539Row, ByVal relation As ModelRelation)
            MyBase.New("K539", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' Expects _tables to hold the K539Table under "K539". Each view column below wraps the
            ' matching typed column of that table.
            Dim mt As K539Table = Me._tables("K539")
            '
            ' Adding normal columns
            '
            Me._K539_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K539_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(Me._K539_BEZEICHNUNGColumn)
            Me._K539_EXTCDColumn = New ModelColumn(Of String, String)("K539_EXTCD", mt.EXTCDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._K539_EXTCDColumn)
            ' INFOLKOS passes 0 as the last argument where the string columns pass Nothing.
            Me._K539_INFOLKOSColumn = New ModelColumn(Of Integer, Integer)("K539_INFOLKOS", mt.INFOLKOSColumn, Nothing, 0)
            Me.Columns.Add(Me._K539_INFOLKOSColumn)
            Me._K539_PKEYColumn = New ModelColumn(Of String, String)("K539_PKEY", mt.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._K539_PKEYColumn)
        End Sub

        Public ReadOnly Property K539_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _K539_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property K539_EXTCDColumn() As ModelColumn(Of String, String)
            Get
                Return _K539_EXTCDColumn
            End Get
        End Property
        Public ReadOnly Property K539_INFOLKOSColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K539_INFOLKOSColumn
            End Get
        End Property
        Public ReadOnly Property K539_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _K539_PKEYColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a K539Row, or CType throws InvalidCastException.
            ' K539Table.NewRow produces only such rows.
            Return New K539RowView(Me, CType(innerRow, K539View.K539Table.K539Row))
        End Function 'NewRow
        '

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(K539RowView)
            End Get
        End Property

    End Class
End Namespace

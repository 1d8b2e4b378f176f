' Defines a child table of B003 with key, parent-key, index and five string value columns, plus a
' view that exposes only the five value columns. VGARTBERTable owns the physical columns and
' creates the rows. VGARTBERView builds one prefixed view column for each value column in
' CreateColumns, maps it onto the table column, and wraps each table row in a VGARTBERRowView.
' Reads and writes on a row view therefore reach the same table data through the view column.
' VGARTBERTable.CreateView picks the view constructor from the runtime type of the parent row, and
' each new table row takes its primary key from its row identifier.
Option Strict On
Option Explicit On
Option Infer Off

Imports PatConstants
Imports Lib04.StringHelper
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.BaseTypes.P6.B003

Namespace BaseTypes.P6.B003

#Region "Auto generated stuff"
    Partial Public Class VGARTBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Construction with ModelTable.CreateView"
        ''' <summary>
        ''' Root view over the whole table with no parent row or relation; CreateView uses it when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As VGARTBERTable)
            MyBase.New("B003_VGARTBER", mt)
        End Sub

        ''' <summary>
        ''' Child-view constructors: all four pass the same view name, the parent row and the
        ''' relation to the base, and differ only in the parent row type they accept, one for each
        ''' typed branch of VGARTBERTable.CreateView.
        ''' </summary>
        Public Sub New(parentRow As B003View.B003RowView, relation As ModelRelation)
            MyBase.New("B003_VGARTBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As B003View.B003Table.B003Row, relation As ModelRelation)
            MyBase.New("B003_VGARTBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As VGARTBERRowView, relation As ModelRelation)
            MyBase.New("B003_VGARTBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As VGARTBERTable.VGARTBERRow, relation As ModelRelation)
            MyBase.New("B003_VGARTBER", parentRow, relation)
        End Sub
#End Region


        Protected Overrides Sub CreateColumns()
            ' Resolves the table registered under "VGARTBER"; DirectCast throws
            ' InvalidCastException if that entry is some other table type, so the view only works
            ' over a VGARTBERTable.
            Dim mt As VGARTBERTable = DirectCast(_tables.Value("VGARTBER"), VGARTBERTable)

            ' Each view column takes the table column name with a "VGARTBER_" prefix and wraps the
            ' matching table column; the five are added in this order, and REFPKEY, IDX and PKEY
            ' get no view column.
            _VGARTBER_VALUEColumn = New ModelColumn(Of String, String)("VGARTBER_VALUE", mt.VALUEColumn)
            Me.Columns.Add(_VGARTBER_VALUEColumn)

            _VGARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("VGARTBER_VALUEFIC", mt.VALUEFICColumn)
            Me.Columns.Add(_VGARTBER_VALUEFICColumn)

            _VGARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGARTBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Me.Columns.Add(_VGARTBER_VALUEQMODEColumn)

            _VGARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGARTBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_VGARTBER_VALUEINFOCONDPARAMColumn)

            _VGARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("VGARTBER_VALUEDB", mt.VALUEDBColumn)
            Me.Columns.Add(_VGARTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These backing fields stay Nothing until CreateColumns has run, and the row view
        ''' properties read them through the container, so row access before that point passes
        ''' Nothing to Get and Set.
        ''' </summary>
        Protected _VGARTBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VGARTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTBER_VALUEColumn
            End Get
        End Property

        Protected _VGARTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VGARTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTBER_VALUEFICColumn
            End Get
        End Property

        Protected _VGARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VGARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _VGARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VGARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VGARTBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VGARTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTBER_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row in a typed row view; innerRow must be a VGARTBERRow, such as one from
        ''' VGARTBERTable.NewRow, or the DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VGARTBERRowView(Me, DirectCast(innerRow, VGARTBERTable.VGARTBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VGARTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Nested table class that holds the stored columns and creates rows and views for the
        ''' VGARTBER data.
        ''' </summary>
        Public Class VGARTBERTable : Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only PKEY is flagged as the key; InitRow fills the primary key column with each new
            ''' row's identifier, so callers need not set it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' Each of these five columns is mirrored by exactly one VGARTBER_-prefixed column in
            ''' VGARTBERView.CreateColumns.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Parameterless constructor with no parent table; Clone uses it, so a clone starts
            ''' unattached before InitClone copies state into it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VGARTBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a B003 parent table, then registers columns and initialises
            ''' the table the same way as the parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As B003View.B003Table)
                MyBase.New("VGARTBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty instance through the protected constructor and lets the base
            ''' InitClone fill it; the result comes back typed as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VGARTBERTable)
            End Function

            ''' <summary>
            ''' Registration order is key, parent key, index, then the five value columns; both
            ''' constructors call this before InitClass.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)

                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Chooses the view from the parent row's runtime type. Nothing gives a root view and
            ''' ignores parentRelation. The four known row types get the matching child constructor.
            ''' For example, a B003RowView parent yields a VGARTBERView filtered through
            ''' parentRelation. Any other row type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    result = New VGARTBERView(Me)
                ElseIf TypeOf parentRow Is B003View.B003RowView Then
                    result = New VGARTBERView(DirectCast(parentRow, B003View.B003RowView), parentRelation)
                ElseIf TypeOf parentRow Is B003View.B003Table.B003Row Then
                    result = New VGARTBERView(DirectCast(parentRow, B003View.B003Table.B003Row), parentRelation)
                ElseIf TypeOf parentRow Is VGARTBERRowView Then
                    result = New VGARTBERView(DirectCast(parentRow, VGARTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VGARTBERTable.VGARTBERRow Then
                    result = New VGARTBERView(DirectCast(parentRow, VGARTBERTable.VGARTBERRow), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result
            End Function 'CreateView


            ''' <summary>
            ''' Copies the row identifier into the primary key column, so every row created by
            ''' NewRow starts with a key equal to its RowIdentifier; the same row instance is
            ''' returned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function 'InitRow

            ''' <summary>
            ''' Rows are created unattached to a view and keyed by InitRow; VGARTBERView.NewRow
            ''' later wraps them for view access.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VGARTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VGARTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a plain data table kind to the base model.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property


            ' ====================================================================================================================================
            ' Inner DataRow class of table VGARTBER.

            Public Class VGARTBERRow : Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Every property below reads and writes through the container cast to
                ''' VGARTBERTable, so a row held by any other container type throws
                ''' InvalidCastException on access.
                ''' </summary>
                Public Sub New(table As VGARTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-string column; its value goes through the typed Integer
                ''' column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, VGARTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, VGARTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class ' VGARTBERRow

        End Class ' VGARTBERTable


        Partial Public Class VGARTBERRowView : Inherits ModelRowView

            ''' <summary>
            ''' Row view properties use display names that differ from the property names: VALUE
            ''' shows as "VGARTBER_DESC", VALUEDB as "VGARTBER", and the other three show their bare
            ''' table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VGARTBER_DESC")> Public Property VGARTBER_VALUE As String
                Get
                    ' Reads through the view column, which maps onto the table's VALUE column, so
                    ' a row view and its table row see the same value.
                    Return MyBase.Get(DirectCast(_container, VGARTBERView).VGARTBER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    MyBase.Set(DirectCast(_container, VGARTBERView).VGARTBER_VALUEColumn, Value)
                End Set
            End Property 'VGARTBER_VALUE

            <System.ComponentModel.DisplayName("VALUEFIC")> Public Property VGARTBER_VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, VGARTBERView).VGARTBER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    MyBase.Set(DirectCast(_container, VGARTBERView).VGARTBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property VGARTBER_VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, VGARTBERView).VGARTBER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    MyBase.Set(DirectCast(_container, VGARTBERView).VGARTBER_VALUEQMODEColumn, Value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property VGARTBER_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, VGARTBERView).VGARTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    MyBase.Set(DirectCast(_container, VGARTBERView).VGARTBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Display name is the table name rather than the column name, unlike the neighbouring
            ''' properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("VGARTBER")> Public Property VGARTBER_VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, VGARTBERView).VGARTBER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    MyBase.Set(DirectCast(_container, VGARTBERView).VGARTBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class ' VGARTBERRowView

#End Region

    End Class ' VGARTBERView

End Namespace

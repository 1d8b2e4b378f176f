' Defines the backing table for UIDBEABER records: nine typed columns, a nested row class with one
' property per column, and the logic that builds filtered or unfiltered views over the table. Both
' constructors register the columns before calling InitClass, and UIDBEABERView.CreateColumns
' wraps these same column objects by reference. Every new row passes through InitRow, which copies
' the row identifier into the primary key, so a fresh row is keyed before any caller sets a value.
' CreateView picks a UIDBEABERView constructor from the runtime type of the parent row and hands
' any other parent to the base class.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Collections
Imports ObroFen.Data
Imports ObroFen.Data.Attributes
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.RGKO
Partial Public Class UIDBEABERView
    Partial Public Class UIDBEABERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Builds a table that is attached to an RGKO parent table, in the same two steps as the
        ''' protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
            MyBase.New("UIDBEABER", parentTable)
            ' Columns are registered before InitClass runs, and both constructors keep this order.
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' PrimaryKeyColumn comes from the base class, and PKEYColumn is the only column here
        ''' marked IsPKey; the row is returned so that NewRow can wrap creation and keying in one
        ''' expression.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' Columns defined per superset
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY is a plain String column with no key flag, so nothing in this class enforces a
        ''' link through it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is the only Integer column; all the others hold String.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
        ''' <summary>
        ''' VALUE through VALUE1 are the six columns that UIDBEABERView wraps as UIDBEABER_VALUE and
        ''' the related names; the view does not expose PKEY, REFPKEY or IDX.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")

        ''' <summary>
        ''' This constructor takes no parent table. Clone uses it to get an empty instance of the
        ''' same class.
        ''' </summary>
        Protected Sub New()
            MyBase.New("UIDBEABER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' A fresh parentless UIDBEABERTable goes to InitClone, so the clone's type is always
        ''' UIDBEABERTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New UIDBEABERTable())
        End Function

        ''' <summary>
        ''' Columns are added in declaration order, so the collection lists PKEY first and VALUE1
        ''' ninth.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
            MyBase.Columns.Add(VALUE1Column)
        End Sub

        ''' <summary>
        ''' Each branch tests a distinct runtime type and calls the matching UIDBEABERView
        ''' constructor, passing parentRelation along. Row views and raw rows are checked separately
        ''' because the view has a separate constructor for each.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            ' When there is no parent row, the view covers the whole table and parentRelation is
            ' ignored.
            If parentRow Is Nothing Then
                result = New UIDBEABERView(Me)
            ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                result = New UIDBEABERView(CType(parentRow, RGKOView.RGKORowView), parentRelation)
            ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                result = New UIDBEABERView(CType(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
            ElseIf TypeOf parentRow Is UIDBEABERView.UIDBEABERRowView Then
                ' UIDBEABER parents are accepted as well, so a relation from this table to itself
                ' also gets a typed view.
                result = New UIDBEABERView(CType(parentRow, UIDBEABERView.UIDBEABERRowView), parentRelation)
            ElseIf TypeOf parentRow Is UIDBEABERView.UIDBEABERTable.UIDBEABERRow Then
                result = New UIDBEABERView(CType(parentRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation)
            Else
                ' Any other parent type, such as a row from an unrelated table, is left to the
                ' base implementation, so the result need not be a UIDBEABERView.
                result = MyBase.CreateView(parentRelation, parentRow)
            End If

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Rows created here always pass through InitRow, so PKEY equals the row identifier
            ' before the row is returned.
            Return InitRow(New UIDBEABERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the nested row class, which matches the type that NewRow creates.
                Return GetType(UIDBEABERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Every instance reports the same fixed table kind.
                Return PatConstants.enumTableKind.PEERPERSISTED
            End Get
        End Property

        ' Each table class provides it's own ModelRow sub-class with column properties
        Public Class UIDBEABERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As UIDBEABERTable)
                ' The cast to ModelTable selects the base constructor that takes a table.
                MyBase.New(CType(table, ObroFen.Data.ModelTable))
            End Sub

            Public Property PKEY() As String
                Get
                    ' Each row property casts _container to UIDBEABERTable to reach its column, so
                    ' a row held by any other table type fails the cast on first access.
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    ' IDX is read and written through Get(Of Integer) and Set(Of Integer),
                    ' matching its Integer column.
                    Return Me.Get(Of Integer)(CType(_container, UIDBEABERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, UIDBEABERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 is the last column, and the view exposes it as UIDBEABER_VALUE1.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(_container, UIDBEABERTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, UIDBEABERTable).VALUE1Column, value)
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace

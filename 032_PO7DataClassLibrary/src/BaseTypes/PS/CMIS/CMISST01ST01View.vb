' Defines a sub-table and a view over it. The nested CMISST01ST01Table holds ten storage columns
' and builds typed CMISST01ST01Row objects, giving each new row its own row identifier as the key.
' Its CreateView chooses a view constructor from the runtime type of the parent row. The outer
' view wraps only the four value columns, under prefixed names, in CreateColumns.
' CMISST01ST01RowView reads and writes through those wrappers, so the wrapper fields must be set
' before any row view property is used.
Namespace BaseTypes.PS.CMIS
Public Class CMISST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Columns "

    ''' <summary>
    ''' Wrapper columns exposed by the view. Each is Nothing until CreateColumns runs, and the row
    ''' view properties below read these fields directly.
    ''' </summary>
    Protected _CMISST01ST01_INTERNALSTRVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CMISST01ST01_INTERNALNUMVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
    Protected _CMISST01ST01_EXTERNALSTRVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CMISST01ST01_EXTERNALNUMVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Builds a top-level view straight over a table, which CreateView uses when there is no parent
    ''' row. Every constructor passes the same view name.
    ''' </summary>
    Public Sub New(ByVal mt As CMISST01ST01Table)
        MyBase.New("CMISST01_CMISST01ST01", mt)
    End Sub

    ''' <summary>
    ''' Builds a view scoped to a parent row of the CMISST01 view through the given relation. The
    ''' next constructor takes the same parent as a raw table row instead of a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As CMISST01View.CMISST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("CMISST01_CMISST01ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CMISST01View.CMISST01Table.CMISST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("CMISST01_CMISST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent can also be a row of this same sub-table, so these views can nest under
    ''' themselves. As before, one overload takes the row view and one takes the raw row.
    ''' </summary>
    Public Sub New(ByVal parentRow As CMISST01ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("CMISST01_CMISST01ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CMISST01ST01Table.CMISST01ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("CMISST01_CMISST01ST01", parentRow, relation)
    End Sub

#End Region

#Region " Protected methods "

    ''' <summary>
    ''' Looks up the table by name in _tables and wraps four of its ten columns; PKEY, the user data
    ''' columns, REFPKEY, REFPKEYMAIN and IDX are not exposed here. Each wrapper gets a prefixed
    ''' name, the table column it maps, and a last argument matching that column's default: Nothing
    ''' for strings, 0 for decimals.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The entry stored under this name must be a CMISST01ST01Table, or the conversion in this
        ' assignment fails.
        Dim t As CMISST01ST01View.CMISST01ST01Table = _tables("CMISST01ST01")
        Me._CMISST01ST01_INTERNALSTRVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("CMISST01ST01_INTERNALSTRVALUE", t.INTERNALSTRVALUEColumn, Nothing, Nothing)
        ' Each field is assigned before it is added, so the field and the Columns entry are the
        ' same object.
        Me.Columns.Add(Me._CMISST01ST01_INTERNALSTRVALUEColumn)
        Me._CMISST01ST01_INTERNALNUMVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.Decimal, Global.System.Decimal)("CMISST01ST01_INTERNALNUMVALUE", t.INTERNALNUMVALUEColumn, Nothing, 0)
        Me.Columns.Add(Me._CMISST01ST01_INTERNALNUMVALUEColumn)
        Me._CMISST01ST01_EXTERNALSTRVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("CMISST01ST01_EXTERNALSTRVALUE", t.EXTERNALSTRVALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._CMISST01ST01_EXTERNALSTRVALUEColumn)
        Me._CMISST01ST01_EXTERNALNUMVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.Decimal, Global.System.Decimal)("CMISST01ST01_EXTERNALNUMVALUE", t.EXTERNALNUMVALUEColumn, Nothing, 0)
        Me.Columns.Add(Me._CMISST01ST01_EXTERNALNUMVALUEColumn)
    End Sub

#End Region

#Region " Public properties "

    ''' <summary>
    ''' Read-only accessors for the wrapper fields. They return Nothing if called before
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property CMISST01ST01_INTERNALSTRVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CMISST01ST01_INTERNALSTRVALUEColumn
        End Get
    End Property


    Public ReadOnly Property CMISST01ST01_INTERNALNUMVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Get
            Return Me._CMISST01ST01_INTERNALNUMVALUEColumn
        End Get
    End Property


    Public ReadOnly Property CMISST01ST01_EXTERNALSTRVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CMISST01ST01_EXTERNALSTRVALUEColumn
        End Get
    End Property


    Public ReadOnly Property CMISST01ST01_EXTERNALNUMVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Get
            Return Me._CMISST01ST01_EXTERNALNUMVALUEColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps an underlying table row in the typed row view. The cast throws InvalidCastException if
    ''' the row is not a CMISST01ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New CMISST01ST01RowView(Me, CType(innerRow, CMISST01ST01Table.CMISST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(CMISST01ST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Storage table for the sub-table rows. It holds all ten columns, including the key and
    ''' reference columns that the outer view does not wrap.
    ''' </summary>
    Public Class CMISST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
        ''' <summary>
        ''' Only PKEY is flagged as primary key. The string columns default to Nothing, and IDX and
        ''' the decimal columns default to 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly INTERNALSTRVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("INTERNALSTRVALUE", Nothing)
        Public ReadOnly INTERNALNUMVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("INTERNALNUMVALUE", 0)
        Public ReadOnly EXTERNALSTRVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("EXTERNALSTRVALUE", Nothing)
        Public ReadOnly EXTERNALNUMVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("EXTERNALNUMVALUE", 0)


#End Region

#Region " Constructors "

        ''' <summary>
        ''' Parameterless constructor with no parent table, used by Clone. Both constructors
        ''' register the columns before InitClass, so InitClass runs on a populated column
        ''' collection.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CMISST01ST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Ties the table to a CMISST01 table as its parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As CMISST01View.CMISST01Table)
            MyBase.New("CMISST01ST01", parentTable)
            AddColumns()
            InitClass()
        End Sub

#End Region

        ''' <summary>
        ''' Creates a fresh parentless table and lets the base InitClone fill it from this one.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New CMISST01ST01Table)
        End Function

        ''' <summary>
        ''' Adds the column fields in a fixed order: the key, the two user data columns, the two
        ''' reference keys, IDX, then the four value columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(INTERNALSTRVALUEColumn)
            Me.Columns.Add(INTERNALNUMVALUEColumn)
            Me.Columns.Add(EXTERNALSTRVALUEColumn)
            Me.Columns.Add(EXTERNALNUMVALUEColumn)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. No parent gives a
        ''' top-level view. A row or row view of CMISST01 or of this sub-table gives a view under
        ''' that row through parentRelation. Any other type is passed to the base implementation.
        ''' Row views and raw rows are checked separately because they go to different overloads.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New CMISST01ST01View(Me)
            ElseIf TypeOf parentRow Is CMISST01View.CMISST01RowView Then
                Return New CMISST01ST01View(CType(parentRow, CMISST01View.CMISST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is CMISST01View.CMISST01Table.CMISST01Row Then
                Return New CMISST01ST01View(CType(parentRow, CMISST01View.CMISST01Table.CMISST01Row), parentRelation)
            ElseIf TypeOf parentRow Is CMISST01ST01View.CMISST01ST01RowView Then
                Return New CMISST01ST01View(CType(parentRow, CMISST01ST01View.CMISST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row Then
                Return New CMISST01ST01View(CType(parentRow, CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Seeds the key with the row's own identifier, so a new row has a key before any other
            ' value is set. For example, a row whose RowIdentifier is R gets R in the primary key
            ' column.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row built here goes through InitRow, so it always carries a key.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New CMISST01ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(CMISST01ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports the SubTable kind to callers that check TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Each property casts its container to CMISST01ST01Table and calls the base Get
        ''' or Set with the matching column. A row whose container is another table type therefore
        ''' throws InvalidCastException on any property access.
        ''' </summary>
        Public Class CMISST01ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As CMISST01ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer column, and its table column defaults to 0.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, CMISST01ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, CMISST01ST01Table).IDXColumn, value)
                End Set
            End Property
            Public Property INTERNALSTRVALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).INTERNALSTRVALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).INTERNALSTRVALUEColumn, value)
                End Set
            End Property

            Public Property INTERNALNUMVALUE() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(_container, CMISST01ST01Table).INTERNALNUMVALUEColumn)
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, CMISST01ST01Table).INTERNALNUMVALUEColumn, value)
                End Set
            End Property

            Public Property EXTERNALSTRVALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, CMISST01ST01Table).EXTERNALSTRVALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, CMISST01ST01Table).EXTERNALSTRVALUEColumn, value)
                End Set
            End Property

            Public Property EXTERNALNUMVALUE() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(_container, CMISST01ST01Table).EXTERNALNUMVALUEColumn)
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, CMISST01ST01Table).EXTERNALNUMVALUEColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Row wrapper used by the view. Its four properties go through the view's prefixed wrapper
    ''' columns rather than the table's columns, so they work only while the container is a
    ''' CMISST01ST01View whose CreateColumns has run.
    ''' </summary>
    Public Class CMISST01ST01RowView
        Inherits ObroFen.Data.ModelRowView


#Region " Public properties "

        ''' <summary>
        ''' DisplayName supplies the unprefixed column name as the label for components that read
        ''' System.ComponentModel attributes, such as bound grids.
        ''' </summary>
        <ComponentModel.DisplayName("INTERNALSTRVALUE")>
        Public Property CMISST01ST01_INTERNALSTRVALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, CMISST01ST01View)._CMISST01ST01_INTERNALSTRVALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, CMISST01ST01View)._CMISST01ST01_INTERNALSTRVALUEColumn, value)
            End Set
        End Property
        <ComponentModel.DisplayName("INTERNALNUMVALUE")>
        Public Property CMISST01ST01_INTERNALNUMVALUE() As Decimal
            Get
                Return Me.Get(Of Decimal)(CType(_container, CMISST01ST01View)._CMISST01ST01_INTERNALNUMVALUEColumn)
            End Get
            Set(ByVal value As Decimal)
                Me.Set(Of Decimal)(CType(_container, CMISST01ST01View)._CMISST01ST01_INTERNALNUMVALUEColumn, value)
            End Set
        End Property
        <ComponentModel.DisplayName("EXTERNALSTRVALUE")>
        Public Property CMISST01ST01_EXTERNALSTRVALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, CMISST01ST01View)._CMISST01ST01_EXTERNALSTRVALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, CMISST01ST01View)._CMISST01ST01_EXTERNALSTRVALUEColumn, value)
            End Set
        End Property
        <ComponentModel.DisplayName("EXTERNALNUMVALUE")>
        Public Property CMISST01ST01_EXTERNALNUMVALUE() As Decimal
            Get
                Return Me.Get(Of Decimal)(CType(_container, CMISST01ST01View)._CMISST01ST01_EXTERNALNUMVALUEColumn)
            End Get
            Set(ByVal value As Decimal)
                Me.Set(Of Decimal)(CType(_container, CMISST01ST01View)._CMISST01ST01_EXTERNALNUMVALUEColumn, value)
            End Set
        End Property
#End Region

    End Class
End Class
End Namespace

' These types present the rows of a detail table through a view that exposes two of the table's
' eight columns. The nested table class registers its column fields, gives each new row a key, and
' builds a view whose constructor is chosen by the runtime type of the parent row. The view's
' CreateColumns binds its two view columns to the matching table column fields. NewRow wraps each
' inner table row in a row view, and the row view's typed properties read and write through those
' view columns. All four parent-row constructors and the root constructor pass the same view key
' string to the base class.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PS.FRMO

    Partial Public Class FRMOST04ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "COLUMNS"
        ''' <summary>
        ''' Assigned only in CreateColumns; the public property and the row view's accessors read
        ''' this field, so they get Nothing until CreateColumns has run.
        ''' </summary>
        Protected _FRMOST04ST01_BIBLDOWNLOADColumn As ModelColumn(Of String, String)
        Protected _FRMOST04ST01_ORDERIDXColumn As ModelColumn(Of Integer, Integer)

#End Region 'COLUMNS

        ''' <summary>
        ''' Root view over the whole table, with no parent row; CreateView uses it when it is given
        ''' no parent row.
        ''' </summary>
        Public Sub New(mt As FRMOST04ST01Table)
            MyBase.New("FRMOST04_FRMOST04ST01", mt)
        End Sub

#Region "PARENT ROW CONSTRUCTORS"
        ''' <summary>
        ''' These four overloads build a view tied to a parent row and relation; the parent can come
        ''' from the outer FRMOST04 view or table, or from this same view or table, so the relation
        ''' may point back into this table.
        ''' </summary>
        Public Sub New(parentRow As FRMOST04View.FRMOST04RowView, relation As ModelRelation)
            MyBase.New("FRMOST04_FRMOST04ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As FRMOST04View.FRMOST04Table.FRMOST04Row, relation As ModelRelation)
            MyBase.New("FRMOST04_FRMOST04ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As FRMOST04ST01RowView, relation As ModelRelation)
            MyBase.New("FRMOST04_FRMOST04ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As FRMOST04ST01Table.FRMOST04ST01Row, relation As ModelRelation)
            MyBase.New("FRMOST04_FRMOST04ST01", parentRow, relation)
        End Sub
#End Region 'PARENT ROW CONSTRUCTORS

#Region "CREATE COLUMNS"
        ''' <summary>
        ''' Looks the table up by its name in _tables; the DirectCast throws if that entry is
        ''' missing or of another type, so the lookup key must match the name the table passes to
        ''' its base constructor.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            'get a reference to the table
            Dim mt As FRMOST04ST01Table = DirectCast(_tables.Value("FRMOST04ST01"), FRMOST04ST01Table)
            'create the columns
            _FRMOST04ST01_BIBLDOWNLOADColumn = New ModelColumn(Of String, String)("FRMOST04ST01_BIBLDOWNLOAD", mt.BIBLDOWNLOADColumn, Nothing, Nothing)
            Columns.Add(_FRMOST04ST01_BIBLDOWNLOADColumn)
            ' For the Integer column the last argument is 0, where the String column above passes
            ' Nothing.
            _FRMOST04ST01_ORDERIDXColumn = New ModelColumn(Of Integer, Integer)("FRMOST04ST01_ORDERIDX", mt.ORDERIDXColumn, Nothing, 0)
            Columns.Add(_FRMOST04ST01_ORDERIDXColumn)
        End Sub
#End Region 'CREATE COLUMNS

#Region "COLUMN PROPERTIES"
        Public ReadOnly Property FRMOST04ST01_BIBLDOWNLOADColumn As ModelColumn(Of String, String)
            Get
                Return _FRMOST04ST01_BIBLDOWNLOADColumn
            End Get
        End Property
        Public ReadOnly Property FRMOST04ST01_ORDERIDXColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _FRMOST04ST01_ORDERIDXColumn
            End Get
        End Property


#End Region 'COLUMN PROPERTIES
        ''' <summary>
        ''' Wraps a table row in the typed row view; the cast throws if the inner row was not
        ''' created by FRMOST04ST01Table, and that table's own NewRow only ever creates
        ''' FRMOST04ST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FRMOST04ST01RowView(Me, DirectCast(innerRow, FRMOST04ST01Table.FRMOST04ST01Row))
        End Function
        ''' <summary>
        ''' Reports the row view type, matching the objects NewRow returns, not the inner table row
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FRMOST04ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table side of the view: owns the column definitions, creates and keys new rows, and
        ''' chooses which view constructor to use for a given parent row.
        ''' </summary>
        Public Class FRMOST04ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "COLUMNS"
            ''' <summary>
            ''' PKEY is the only column flagged as primary key; the others are plain String or
            ''' Integer columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' Integer columns are created with 0 as the second argument, and String columns with
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly BIBLDOWNLOADColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BIBLDOWNLOAD", Nothing)
            Public ReadOnly ORDERIDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ORDERIDX", 0)
#End Region 'COLUMNS

            ''' <summary>
            ''' Parameterless form used by Clone; it differs from the public constructor only in not
            ''' passing a parent table, and both add the columns before calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FRMOST04ST01")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As FRMOST04View.FRMOST04Table)
                MyBase.New("FRMOST04ST01", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The fresh copy comes from the parameterless constructor, so it is built without a
            ''' parent table, and InitClone is then given that new instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FRMOST04ST01Table())
            End Function

            ''' <summary>
            ''' Adds the ReadOnly field instances themselves, so the row accessors, which read these
            ''' same fields, and the view columns bound in CreateColumns all refer to the column
            ''' objects held in Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(BIBLDOWNLOADColumn)
                Columns.Add(ORDERIDXColumn)
            End Sub

#Region " VIRTUAL METHODS"

            ''' <summary>
            ''' Picks a constructor by the parent row's runtime type, checked in order: no parent
            ''' gives a root view and ignores parentRelation; a parent from the outer view or table,
            ''' or from this view or table, gives a child view; any other type falls through to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New FRMOST04ST01View(Me)
                ElseIf TypeOf parentRow Is FRMOST04View.FRMOST04RowView Then
                    result = New FRMOST04ST01View(DirectCast(parentRow, FRMOST04View.FRMOST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is FRMOST04View.FRMOST04Table.FRMOST04Row Then
                    result = New FRMOST04ST01View(DirectCast(parentRow, FRMOST04View.FRMOST04Table.FRMOST04Row), parentRelation)
                ElseIf TypeOf parentRow Is FRMOST04ST01View.FRMOST04ST01RowView Then
                    result = New FRMOST04ST01View(DirectCast(parentRow, FRMOST04ST01View.FRMOST04ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row Then
                    result = New FRMOST04ST01View(DirectCast(parentRow, FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so every row that NewRow
            ''' returns already has a key before the caller fills any other column.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Row creation always goes through InitRow, so a row built here never comes back
                ' with an empty key.
                Return InitRow(New FRMOST04ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FRMOST04ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a detail table, not a top-level one.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Detail
                End Get
            End Property
#End Region 'VIRTUAL METHODS

            ''' <summary>
            ''' Typed row: each property casts _container to FRMOST04ST01Table to reach the column
            ''' field, so it throws if the row belongs to any other container.
            ''' </summary>
            Public Class FRMOST04ST01Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As FRMOST04ST01Table)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' Because InitRow has already filled the key, a new row returns its
                        ' RowIdentifier here until a caller overwrites it.
                        Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FRMOST04ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FRMOST04ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FRMOST04ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FRMOST04ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FRMOST04ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the table's own Integer column and is not exposed through the view,
                ''' unlike ORDERIDX below.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, FRMOST04ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, FRMOST04ST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property BIBLDOWNLOAD As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01Table).BIBLDOWNLOADColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FRMOST04ST01Table).BIBLDOWNLOADColumn, value)
                    End Set
                End Property
                Public Property ORDERIDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, FRMOST04ST01Table).ORDERIDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, FRMOST04ST01Table).ORDERIDXColumn, value)
                    End Set
                End Property
            End Class 'FRMOST04ST01Row

        End Class 'FRMOST04ST01Table

        Partial Public Class FRMOST04ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives the label that System.ComponentModel consumers such as binding and
            ''' property grids show, not the prefixed property name.
            ''' </summary>
            <DisplayName("BIBLDOWNLOAD")>
            Public Property FRMOST04ST01_BIBLDOWNLOAD As String
                Get
                    ' Reads through the view column, which CreateColumns bound to the table's
                    ' BIBLDOWNLOAD column, so the container must be a FRMOST04ST01View whose
                    ' columns have been created.
                    Return Me.Get(Of String)(DirectCast(_container, FRMOST04ST01View).FRMOST04ST01_BIBLDOWNLOADColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FRMOST04ST01View).FRMOST04ST01_BIBLDOWNLOADColumn, value)
                End Set
            End Property

            <DisplayName("ORDERIDX")>
            Public Property FRMOST04ST01_ORDERIDX As Integer
                Get
                    ' Goes through the view column like the property above, which wraps the
                    ' table's Integer ORDERIDX column.
                    Return Me.Get(Of Integer)(DirectCast(_container, FRMOST04ST01View).FRMOST04ST01_ORDERIDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, FRMOST04ST01View).FRMOST04ST01_ORDERIDXColumn, value)
                End Set
            End Property

        End Class
    End Class 'FRMOST04ST01View
End Namespace

' Maps rows of the MCHOST01 table into a view named MCHO_MCHOST01, which exposes only the answer
' text and the answer value as its own columns. MCHOST01Table holds the eight stored columns and
' creates rows whose primary key is seeded from the row identifier. Its CreateView chooses the
' MCHOST01View constructor that matches the runtime type of the parent row. The view's
' CreateColumns looks that table up under the name MCHOST01 and wraps its ANSWERTEXT and
' ANSWERVALUE columns, and NewRow wraps each underlying MCHOST01Row in an MCHOST01RowView. Both
' row classes reach their columns by casting their container, so a MCHOST01Row only works inside a
' MCHOST01Table and a MCHOST01RowView only inside a MCHOST01View.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports PatConstants


Namespace BaseTypes.PO.MCHO

    ''' <summary>
    ''' Standard view for the MCHO_MCHOST01 table for documents
    ''' </summary>
    Partial Public Class MCHOST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Assigned in CreateColumns and handed out by MCHOST01_ANSWERTEXTColumn; the row view's
        ''' MCHOST01_ANSWERTEXT property reads and writes through it, so it stays Nothing until
        ''' CreateColumns has run.
        ''' </summary>
        Protected _MCHOST01_ANSWERTEXTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Same lifecycle as the text column, but it backs MCHOST01_ANSWERVALUE on the row view.
        ''' </summary>
        Protected _MCHOST01_ANSWERVALUEColumn As ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Standard view for the MCHO_MCHOST01 table for documents
        ''' </summary>
        Public Sub New(ByVal mt As MCHOST01Table)
            ' Builds a standalone view over the given table with no parent relation; the table's
            ' CreateView takes this path when it gets no parent row.
            MyBase.New("MCHO_MCHOST01", mt)
        End Sub
        ''' <summary>
        ''' Constructor for creating a view from the parent accessibility
        ''' </summary>
        Public Sub New(ByVal parentRow As MCHOView.MCHORowView, ByVal relation As ModelRelation)
            ' Every parent-row overload passes the same view name, and only the declared type of
            ' parentRow differs, which lets CreateView forward each cast row to its own overload.
            MyBase.New("MCHO_MCHOST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for creating a view from the parent accessibility
        ''' </summary>
        Public Sub New(ByVal parentRow As MCHOView.MCHOTable.MCHORow, ByVal relation As ModelRelation)
            MyBase.New("MCHO_MCHOST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Constructor for creating a view from the parent accessibility
        ''' </summary>
        Public Sub New(ByVal parentRow As MCHOST01RowView, ByVal relation As ModelRelation)
            ' Accepts a row view of this same view as the parent, for relations whose parent side
            ' is an MCHOST01 row rather than an MCHO row.
            MyBase.New("MCHO_MCHOST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Constructor for creating a view from the parent accessibility
        ''' </summary>
        Public Sub New(ByVal parentRow As MCHOST01Table.MCHOST01Row, ByVal relation As ModelRelation)
            MyBase.New("MCHO_MCHOST01", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Creates the columns in their basic version
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The columns
            Dim t As MCHOST01Table = CType(_tables.Value("MCHOST01"), MCHOST01Table)
            ' The key MCHOST01 matches the name the table passes to its base constructor, and
            ' CType throws InvalidCastException if that entry is not a MCHOST01Table. The view
            ' column gets the MCHOST01_ prefix and is backed by the table's ANSWERTEXT column.
            _MCHOST01_ANSWERTEXTColumn = New ModelColumn(Of String, String)("MCHOST01_ANSWERTEXT", t.ANSWERTEXTColumn, Nothing, Nothing)
            ' The order of the Add calls sets the view's column order: answer text first, then
            ' answer value.
            Columns.Add(_MCHOST01_ANSWERTEXTColumn)
            ' The last argument is 0D here, the same value given to the table's ANSWERVALUE
            ' column, while the text column passes Nothing, as its table column does.
            _MCHOST01_ANSWERVALUEColumn = New ModelColumn(Of Decimal, Decimal)("MCHOST01_ANSWERVALUE", t.ANSWERVALUEColumn, Nothing, 0D)
            Columns.Add(_MCHOST01_ANSWERVALUEColumn)
        End Sub

        ''' <summary>
        ''' The answertext column
        ''' </summary>
        Public ReadOnly Property MCHOST01_ANSWERTEXTColumn() As ModelColumn(Of String, String)
            Get
                ' Returns Nothing if read before CreateColumns has filled the field.
                Return _MCHOST01_ANSWERTEXTColumn
            End Get
        End Property

        ''' <summary>
        ''' The answervalue column
        ''' </summary>
        Public ReadOnly Property MCHOST01_ANSWERVALUEColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _MCHOST01_ANSWERVALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Called with each underlying row; the CType throws InvalidCastException unless the inner
        ''' row is a MCHOST01Row, so this view cannot wrap rows from other tables.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MCHOST01RowView(Me, CType(innerRow, MCHOST01Table.MCHOST01Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, not the table's own MCHOST01Row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MCHOST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Dataclass for the table MCHOST01
        ''' </summary>
        Public Class MCHOST01Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The PKEY column
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' The USERDATZUIDBER column
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            ''' <summary>
            ''' The USERDATAENIDBER column
            ''' </summary>
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' The REFPKEY column
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The REFPKEYMAIN column
            ''' </summary>
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' The IDX column
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ANSWERTEXT column
            ''' </summary>
            Public ReadOnly ANSWERTEXTColumn As New ModelColumn(Of String)("ANSWERTEXT", Nothing)
            ''' <summary>
            ''' The ANSWERVALUE column
            ''' </summary>
            Public ReadOnly ANSWERVALUEColumn As New ModelColumn(Of Decimal)("ANSWERVALUE", 0D)

            ''' <summary>
            ''' Protected and parameterless so Clone can build an empty copy with no parent; it adds
            ''' the columns and then calls InitClass, the same order the public constructor uses.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MCHOST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when this table sits below an MCHO table as its parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As MCHOView.MCHOTable)
                MyBase.New("MCHOST01", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The fresh table comes from the protected constructor, so it already has the full
                ' column set and no parent when it is passed to InitClone.
                Return InitClone(New MCHOST01Table)
            End Function

            ''' <summary>
            ''' Fixes the table's column order: PKEY, the two user columns, the two reference keys,
            ''' IDX, then the two answer columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(ANSWERTEXTColumn)
                Columns.Add(ANSWERVALUEColumn)
            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow to the matching MCHOST01View
            ''' constructor. A Nothing parent gives a standalone view, and any other row type falls
            ''' back to the base implementation. The checks run top to bottom, so the first type
            ''' that matches wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New MCHOST01View(Me)
                ElseIf TypeOf parentRow Is MCHOView.MCHORowView Then
                    Return New MCHOST01View(CType(parentRow, MCHOView.MCHORowView), parentRelation)
                ElseIf TypeOf parentRow Is MCHOView.MCHOTable.MCHORow Then
                    Return New MCHOST01View(CType(parentRow, MCHOView.MCHOTable.MCHORow), parentRelation)
                ElseIf TypeOf parentRow Is MCHOST01RowView Then
                    Return New MCHOST01View(CType(parentRow, MCHOST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is MCHOST01Table.MCHOST01Row Then
                    Return New MCHOST01View(CType(parentRow, MCHOST01Table.MCHOST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Each new row starts with its primary key equal to its RowIdentifier, so a
                ' freshly created row has a key before any caller assigns one.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' New rows always pass through InitRow, which seeds the key before the row is
                ' returned.
                Return InitRow(New MCHOST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' The table's own row type; the view reports MCHOST01RowView instead.
                    Return GetType(MCHOST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.pat_STANDART
                End Get
            End Property

            ''' <summary>
            ''' The data row class for the table
            ''' </summary>
            Public Class MCHOST01Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Create rows only with a MCHOST01Table: every property below casts _container to
                ''' that type to find its column object.
                ''' </summary>
                Public Sub New(ByVal table As MCHOST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The PKEY column
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' Each accessor fetches the column object from the owning table and passes
                        ' it to Get or Set with the property's declared type, here String.
                        Return Me.Get(Of String)(CType(_container, MCHOST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, MCHOST01Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The USERDATZUIDBER column
                ''' </summary>
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, MCHOST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, MCHOST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The USERDATAENIDBER column
                ''' </summary>
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, MCHOST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, MCHOST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The REFPKEY column
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, MCHOST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, MCHOST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The REFPKEYMAIN column
                ''' </summary>
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, MCHOST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, MCHOST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The IDX column
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' The only Integer column; the type argument given to Get and Set must
                        ' match its ModelColumn(Of Integer) declaration.
                        Return Me.Get(Of Integer)(CType(_container, MCHOST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, MCHOST01Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The ANSWERTEXT column
                ''' </summary>
                Public Property ANSWERTEXT() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, MCHOST01Table).ANSWERTEXTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, MCHOST01Table).ANSWERTEXTColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The ANSWERVALUE column
                ''' </summary>
                Public Property ANSWERVALUE() As Decimal
                    Get
                        ' Decimal here matches the ModelColumn(Of Decimal) declaration of
                        ' ANSWERVALUE in the table.
                        Return Me.Get(Of Decimal)(CType(_container, MCHOST01Table).ANSWERVALUEColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(CType(_container, MCHOST01Table).ANSWERVALUEColumn, value)
                    End Set
                End Property
            End Class

        End Class
        ''' <summary>
        ''' Data accessibility for the table MCHOST01
        ''' </summary>
        Partial Public Class MCHOST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives data-bound UIs the short name ANSWERTEXT instead of the prefixed
            ''' property name.
            ''' </summary>
            <DisplayName("ANSWERTEXT")>
            Public Property MCHOST01_ANSWERTEXT() As String
                Get
                    ' Reads through the view's column rather than the table's, so this works only
                    ' while the row view's container is a MCHOST01View.
                    Return Me.Get(Of String)(CType(_container, MCHOST01View).MCHOST01_ANSWERTEXTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, MCHOST01View).MCHOST01_ANSWERTEXTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shows the short name ANSWERVALUE to bound UIs, as with the text property above.
            ''' </summary>
            <DisplayName("ANSWERVALUE")>
            Public Property MCHOST01_ANSWERVALUE() As Decimal
                Get
                    ' Goes through the view's Decimal column, which CreateColumns backed with the
                    ' table's ANSWERVALUE column.
                    Return Me.Get(Of Decimal)(CType(_container, MCHOST01View).MCHOST01_ANSWERVALUEColumn)
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, MCHOST01View).MCHOST01_ANSWERVALUEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

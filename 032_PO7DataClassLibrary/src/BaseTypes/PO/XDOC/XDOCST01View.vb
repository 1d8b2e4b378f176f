' Defines a view over the table named "XDOCST01" and the table's own classes. The view exposes two
' of the table's eight columns, the DOCOBJECT byte array and the DOCSIZE number, as view columns
' read through XDOCST01RowView. XDOCST01Table builds the eight columns and, when created under an
' XDOCView.XDOCTable, also builds the child table "XDOCST01ST01" and a relation from its PKEY to
' the child's REFPKEY. Each new row has its primary key set from its RowIdentifier. XDOCST01Row
' reaches its child rows through an index on the child's REFPKEY, keyed by the row's own PKEY, and
' its indexer can add child rows on demand.
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.XDOC
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PO.XDOC
Partial Public Class XDOCST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View column wrapping the table's DOCOBJECT column; it stays Nothing until CreateColumns has
    ''' run, and the property below returns it as is.
    ''' </summary>
    Protected _XDOCST01_DOCOBJECTColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
    Protected _XDOCST01_DOCSIZEColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)

    ''' <summary>
    ''' Every constructor passes the same view name "XDOC_XDOCST01"; only the source differs: the
    ''' table itself here, or a parent row and relation in the overloads below.
    ''' </summary>
    Public Sub New(ByVal mt As XDOCST01View.XDOCST01Table)
        MyBase.New("XDOC_XDOCST01", mt)
    End Sub
    Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
        MyBase.New("XDOC_XDOCST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
        MyBase.New("XDOC_XDOCST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST01View.XDOCST01RowView, ByVal relation As ModelRelation)
        MyBase.New("XDOC_XDOCST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As XDOCST01View.XDOCST01Table.XDOCST01Row, ByVal relation As ModelRelation)
        MyBase.New("XDOC_XDOCST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the table stored under "XDOCST01" and wraps two of its columns. If that entry is
    ''' missing, CType yields Nothing and the next line throws NullReferenceException; an entry of
    ''' another type throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t As XDOCST01Table = CType(_tables.Value("XDOCST01"), XDOCST01Table)
      _XDOCST01_DOCOBJECTColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())("XDOCST01_DOCOBJECT", t.DOCOBJECTColumn, Nothing, Nothing)
      Columns.Add(_XDOCST01_DOCOBJECTColumn)
      ' The 0L passed as the view column's default matches the 0L default of the table's DOCSIZE
      ' column, while DOCOBJECT uses Nothing on both sides.
      _XDOCST01_DOCSIZEColumn = New ObroFen.Data.Generic.ModelColumn(Of Long, Long)("XDOCST01_DOCSIZE", t.DOCSIZEColumn, Nothing, 0L)
      Columns.Add(_XDOCST01_DOCSIZEColumn)
    End Sub

    Public ReadOnly Property XDOCST01_DOCOBJECTColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
        Get
            Return _XDOCST01_DOCOBJECTColumn
        End Get
    End Property

    Public ReadOnly Property XDOCST01_DOCSIZEColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _XDOCST01_DOCSIZEColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a row view; an inner row of any type other than XDOCST01Row makes
    ''' the CType throw InvalidCastException.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
       Return New XDOCST01RowView(Me, CType(innerRow, XDOCST01Table.XDOCST01Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so callers can rely on every row of this view
    ''' being an XDOCST01RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(XDOCST01RowView)
        End Get
    End Property

    Public Class XDOCST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly DOCOBJECTColumn As ObroFen.Data.Generic.ModelColumn(Of Byte())
            Public ReadOnly DOCSIZEColumn As ObroFen.Data.Generic.ModelColumn(Of Long)

        ''' <summary>
        ''' Used only by Clone. It builds the same eight columns as the public constructor, but it
        ''' creates no child table and no XDOCST01ST01 relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("XDOCST01")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        ' PKEY is the only column flagged as primary key; the other seven keep their defaults of
        ' Nothing, 0 or 0L.
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        DOCOBJECTColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte())("DOCOBJECT", Nothing)
        DOCSIZEColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("DOCSIZE", 0L)
        ' AddColumns must come after every column field is assigned, or it would add Nothing
        ' entries; InitClass runs last, once the columns are in place.
        AddColumns()
        InitClass()
        End Sub
        ''' <summary>
        ''' Builds this table under a parent XDOC table; the same column set is repeated from the
        ''' protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
            MyBase.New("XDOCST01", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        DOCOBJECTColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte())("DOCOBJECT", Nothing)
        DOCSIZEColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("DOCSIZE", 0L)
        AddColumns()
        ' The child table must exist before CreateRelation, because Me.Column("XDOCST01ST01",
        ' "REFPKEY") looks up a column of that child; swapping these two calls would leave the
        ' lookup with no child table to find.
        CreateChildTables()
                    CreateRelation("XDOCST01_XDOCST01ST01",
                        Me.Columns.Column("PKEY"),
                        Me.Column("XDOCST01ST01", "REFPKEY"), True)
        InitClass()
    End Sub
        ''' <summary>
        ''' The clone comes from the protected constructor, so it has this table's columns but no
        ''' child table or relation of its own; InitClone receives it and returns the result.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New XDOCST01Table())
        End Function
        ''' <summary>
        ''' The order of these Add calls sets the order of the columns in the Columns collection.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
          Columns.Add(USERDATZUIDBERColumn)
          Columns.Add(USERDATAENIDBERColumn)
          Columns.Add(REFPKEYColumn)
          Columns.Add(REFPKEYMAINColumn)
          Columns.Add(IDXColumn)
          Columns.Add(DOCOBJECTColumn)
          Columns.Add(DOCSIZEColumn)
        End Sub
            ''' <summary>
            ''' The new child table is held in a local that is never read again, so any link between
            ''' it and this table comes from the XDOCST01ST01Table constructor that takes Me.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                        Dim childTable As New XDOCST01ST01View.XDOCST01ST01Table(Me)
        End Sub
    ''' <summary>
    ''' A Nothing parent gives a view over the whole table. Otherwise the four parent row types are
    ''' tested in order and the first match picks the constructor; any other type goes to the base
    ''' implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New XDOCST01View(Me)
                    If TypeOf parentRow Is XDOCView.XDOCRowView Then
            Return New XDOCST01View(CType(parentRow,XDOCView.XDOCRowView),parentRelation)
                    End If
                    If TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
            Return New XDOCST01View(CType(parentRow,XDOCView.XDOCTable.XDOCRow),parentRelation)
                    End If
                    If TypeOf parentRow Is XDOCST01View.XDOCST01RowView Then
            Return New XDOCST01View(CType(parentRow,XDOCST01View.XDOCST01RowView),parentRelation)
                    End If
                    If TypeOf parentRow Is XDOCST01View.XDOCST01Table.XDOCST01Row Then
            Return New XDOCST01View(CType(parentRow,XDOCST01View.XDOCST01Table.XDOCST01Row),parentRelation)
                    End If
        Return MyBase.CreateView(parentRelation,parentRow)
    End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the primary key column, so a row has a key as soon
        ''' as it is made and before any caller sets PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates and keys the row but does not add it to the table; callers such as the child
            ' indexer below call AddRow themselves.
            Return InitRow(New XDOCST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(XDOCST01Row)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Data
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to XDOCST01Table on every access, so a row works only
        ''' while its container is that table type.
        ''' </summary>
        Public Class XDOCST01Row
            Inherits ObroFen.Data.ModelRow

        Public Sub New(table As XDOCST01Table)
            MyBase.New(table)
        End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, XDOCST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, XDOCST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, XDOCST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, XDOCST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, XDOCST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, XDOCST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property DOCOBJECT As Byte()
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).DOCOBJECTColumn)
                End Get
                Set(value As Byte())
                    Me.Set(CType(_container, XDOCST01Table).DOCOBJECTColumn, value)
                End Set
            End Property

            Public Property DOCSIZE As Long
                Get
                    Return Me.Get(CType(_container, XDOCST01Table).DOCSIZEColumn)
                End Get
                Set(value As Long)
                    Me.Set(CType(_container, XDOCST01Table).DOCSIZEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Returns the child row at rowIndex among the children whose REFPKEY equals this PKEY.
            ''' If there are too few, it returns Nothing unless ensureRow is True; then it appends
            ''' rows until the index exists. Example: with 2 children and rowIndex 4, rows with IDX
            ''' 2, 3 and 4 are added, and the one with IDX 4 is returned.
            ''' </summary>
            Default Public ReadOnly Property XDOCST01ST01_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row
                Get
                    Dim r As XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row
                    Dim t As XDOCST01ST01View.XDOCST01ST01Table = CType(GetSafeChildTableProperties("XDOCST01ST01"), XDOCST01ST01View.XDOCST01ST01Table)
                    ' The collection comes from the child table's REFPKEY index; the loop below
                    ' re-reads ix.Count, so it ends only when each added row shows up in this
                    ' collection.
                    Dim ix As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If ix.Count > rowIndex Then
                        r = CType(ix(rowIndex), XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row)
                    ElseIf ensureRow Then
                        Do
                            r = CType(t.NewRow(), XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row)
                            ' Each generated child gets a fresh GUID in "N" format, 32 hex digits
                            ' without hyphens, as its PKEY, and is linked to this row through
                            ' REFPKEY.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            ' IDX takes the count before the add, so generated children are
                            ' numbered 0, 1, 2 and so on in order of creation.
                            r.IDX = ix.Count
                            t.AddRow(r)
                        Loop While ix.Count <= rowIndex
                    Else
                        r = Nothing
                    End If
                    Return r
                End Get
            End Property


            ''' <summary>
            ''' Enumerates the same REFPKEY index as the indexer, but never creates rows; when no
            ''' children exist the sequence is empty.
            ''' </summary>
            Public ReadOnly Property XDOCST01ST01_Rows As IEnumerable(Of XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row)
                Get
                    Dim t As XDOCST01ST01View.XDOCST01ST01Table = CType(GetSafeChildTableProperties("XDOCST01ST01"), XDOCST01ST01View.XDOCST01ST01Table)
                    Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of XDOCST01ST01View.XDOCST01ST01Table.XDOCST01ST01Row)()
                End Get
            End Property

        End Class
    End Class


#Region "RowView"

    Partial Public Class XDOCST01RowView
        Inherits ObroFen.Data.ModelRowView
    
            ''' <summary>
            ''' DisplayName makes grids and binding tools show this property as "DOCOBJECT". Reads
            ''' and writes go through the view's column, not through the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCOBJECT")> _
            Public Property XDOCST01_DOCOBJECT As Byte()
                Get
                    Return [Get](Of Byte())(CType(_container, XDOCST01View).XDOCST01_DOCOBJECTColumn)
                End Get
                Set(value As Byte())
                    [Set](Of Byte())(CType(_container, XDOCST01View).XDOCST01_DOCOBJECTColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOCSIZE")> _
            Public Property XDOCST01_DOCSIZE As Long
                Get
                    ' Reads through the view's DOCSIZE column. That column was built with a
                    ' default of 0L, which is the value expected when nothing has been stored.
                    Return [Get](Of Long)(CType(_container, XDOCST01View).XDOCST01_DOCSIZEColumn)
                End Get
                Set(value As Long)
                    [Set](Of Long)(CType(_container, XDOCST01View).XDOCST01_DOCSIZEColumn, value)
                End Set
            End Property

    End Class
#End Region

End Class
End Namespace

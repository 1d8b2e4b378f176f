' Defines a typed, string-only view over the RGSUMBTRIDBER child table of the TAXA data set, along
' with the table and its row types. The nested RGSUMBTRIDBERTable declares thirteen typed columns,
' creates rows whose primary key is seeded from the row identifier, and picks which
' RGSUMBTRIDBERView constructor to use from the type of the parent row it is given. The view then
' maps ten of those table columns, all except PKEY, REFPKEY and IDX, to view columns prefixed with
' RGSUMBTRIDBER_. It wraps each table row in an RGSUMBTRIDBERRowView. Both row classes reach their
' values by casting their container, so a row must belong to the matching table or view.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.TAXA
    ''' <summary>
    ''' A view named TAXA_RGSUMBTRIDBER, exposing the data columns of RGSUMBTRIDBERTable as string
    ''' columns; it can stand alone over the table or hang under a parent row through a relation.
    ''' </summary>
    Public Class RGSUMBTRIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Used by RGSUMBTRIDBERTable.CreateView when no parent row is given, so the view covers
        ''' the table directly rather than a subset reached through a relation.
        ''' </summary>
        Public Sub New(ByVal mt As RGSUMBTRIDBERTable)
            MyBase.New("TAXA_RGSUMBTRIDBER", mt)

        End Sub

        ''' <summary>
        ''' Builds the view as a child of a TAXA row view through the given relation; the base class
        ''' receives the same view name as in every other constructor here.
        ''' </summary>
        Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
            MyBase.New("TAXA_RGSUMBTRIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same as the row-view overload, but for a raw TAXA table row; CreateView picks this when
        ''' the parent is a TAXARow rather than a TAXARowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
            MyBase.New("TAXA_RGSUMBTRIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Child view whose parent is another RGSUMBTRIDBER row view, which lets this table appear
        ''' nested under itself through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGSUMBTRIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("TAXA_RGSUMBTRIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Self-nesting overload for a raw RGSUMBTRIDBERRow parent, matching the last typed branch
        ''' of CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGSUMBTRIDBERTable.RGSUMBTRIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("TAXA_RGSUMBTRIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Fills the view's column list, and so must run after the base has the table registered
        ''' under "RGSUMBTRIDBER". Each view column takes the table column's name with an
        ''' RGSUMBTRIDBER_ prefix, for example ID becomes RGSUMBTRIDBER_ID. PKEY, REFPKEY and IDX
        ''' get no view column, so they stay reachable only through the table row. Columns are added
        ''' in table order, from ID through VALUEDB.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key matches the name RGSUMBTRIDBERTable passes to its base constructor; the
            ' assignment casts implicitly, so a differently typed table under this key would fail
            ' here.
            Dim mt As RGSUMBTRIDBERTable = _tables("RGSUMBTRIDBER")
            ' The first type argument is the view column's type and the second is the source table
            ' column's type; both are String for every column in this view.
            _RGSUMBTRIDBER_IDColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_ID", mt.IDColumn)
            Columns.Add(_RGSUMBTRIDBER_IDColumn)
            _RGSUMBTRIDBER_IDFICColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_IDFIC", mt.IDFICColumn)
            Columns.Add(_RGSUMBTRIDBER_IDFICColumn)
            _RGSUMBTRIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_IDQMODE", mt.IDQMODEColumn)
            Columns.Add(_RGSUMBTRIDBER_IDQMODEColumn)
            _RGSUMBTRIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Columns.Add(_RGSUMBTRIDBER_IDINFOCONDPARAMColumn)
            _RGSUMBTRIDBER_IDDBColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_IDDB", mt.IDDBColumn)
            Columns.Add(_RGSUMBTRIDBER_IDDBColumn)
            _RGSUMBTRIDBER_VALUEColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_VALUE", mt.VALUEColumn)
            Columns.Add(_RGSUMBTRIDBER_VALUEColumn)
            _RGSUMBTRIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_RGSUMBTRIDBER_VALUEFICColumn)
            _RGSUMBTRIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_RGSUMBTRIDBER_VALUEQMODEColumn)
            _RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn)
            _RGSUMBTRIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RGSUMBTRIDBER_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_RGSUMBTRIDBER_VALUEDBColumn)

        End Sub

'region columns
        Protected _RGSUMBTRIDBER_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Each backing field is set only in CreateColumns, so the public column properties return
        ''' Nothing until the base has called that override. The fields are Protected, so a subclass
        ''' can replace them.
        ''' </summary>
        Public ReadOnly Property RGSUMBTRIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_IDColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_IDFICColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_IDQMODEColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_IDDBColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUE is the column that the row view labels RGSUMBTRIDBER_DESC through its DisplayName
        ''' attribute.
        ''' </summary>
        Protected _RGSUMBTRIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_VALUEColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_VALUEFICColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _RGSUMBTRIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RGSUMBTRIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _RGSUMBTRIDBER_VALUEDBColumn
            End Get
        End Property
'endregion columns
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The base hands over an untyped inner row; the CType call throws InvalidCastException
            ' if that row is not an RGSUMBTRIDBERRow, which ties this view to rows from its own
            ' table type.
            Return New RGSUMBTRIDBERRowView(Me, CType(innerRow, RGSUMBTRIDBERTable.RGSUMBTRIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row-view type, not the table row type, to code that inspects the view's
        ''' rows; the nested table reports RGSUMBTRIDBERRow instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RGSUMBTRIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the raw rows. Its column fields are ReadOnly and created with each instance, so
        ''' every table owns its own column objects. The constructors add them to Columns in a fixed
        ''' order before InitClass runs.
        ''' </summary>
        Public Class RGSUMBTRIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged IsPKey; its default is Nothing, but InitRow overwrites the
            ''' value for every row made through NewRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Declared with a Nothing default and never set in this class; the view exposes no
            ''' column for it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Integer column defaulting to 0, the only non-string column in the table; like PKEY
            ''' and REFPKEY, the view does not expose it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' The parameterless form has no parent table and is used by Clone. AddColumns must
            ''' come before InitClass so the columns already exist when InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGSUMBTRIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The normal constructor, tying this table to its TAXA parent table; it keeps the same
            ''' AddColumns-then-InitClass order as the parameterless form.
            ''' </summary>
            Public Sub New(ByVal parentTable As TAXAView.TAXATable)
                MyBase.New("RGSUMBTRIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty, parentless table through the protected constructor and lets the
            ''' base InitClone copy state into it; the copy is typed as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGSUMBTRIDBERTable())
            End Function

            ''' <summary>
            ''' The order here sets the table's column order: the three key and index columns first,
            ''' then the ID group and the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. For example, a
            ''' TAXAView.TAXARowView parent gives a view through the second constructor with
            ''' parentRelation passed on, while Nothing gives a root view over this table and
            ''' ignores parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The null check must come before the TypeOf tests, because TypeOf Nothing Is X is
                ' False and a root view would otherwise fall through to the base.
                If (parentRow Is Nothing) Then
                    Return New RGSUMBTRIDBERView(Me)
                ElseIf (TypeOf parentRow Is TAXAView.TAXARowView) Then
                    Return New RGSUMBTRIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
                ElseIf (TypeOf parentRow Is TAXAView.TAXATable.TAXARow) Then
                    Return New RGSUMBTRIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
'region parentRows
                ElseIf (TypeOf parentRow Is RGSUMBTRIDBERRowView) Then
                    Return New RGSUMBTRIDBERView(CType(parentRow, RGSUMBTRIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is RGSUMBTRIDBERTable.RGSUMBTRIDBERRow) Then
                    Return New RGSUMBTRIDBERView(CType(parentRow, RGSUMBTRIDBERTable.RGSUMBTRIDBERRow), parentRelation)
'endregion parentRows
                Else
                    ' Any other parent row type goes to the base implementation, so its behavior
                    ' for unrelated parents is decided there, not here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Called by NewRow on each fresh row before it is returned, so every new row starts
            ''' with a primary key equal to its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes through the base's PrimaryKeyColumn; PKEYColumn is the only column marked
                ' IsPKey in this table.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed RGSUMBTRIDBERRow bound to this table, with its key already filled in
            ''' by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGSUMBTRIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RGSUMBTRIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as inner lines of its parent TAXA table, not as a top-level table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.InnerLines
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to RGSUMBTRIDBERTable, so a row created
            ''' for another table type throws InvalidCastException on first access.
            ''' </summary>
            Public Class RGSUMBTRIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RGSUMBTRIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Getter and setter go through the base's generic Get and Set, passing this
                ''' table's column object rather than a name; every property below follows the same
                ''' pattern.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property; an unset value comes back as the column's default of
                ''' 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, RGSUMBTRIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, RGSUMBTRIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw table value behind the view column that the row view labels
                ''' RGSUMBTRIDBER_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RGSUMBTRIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class RGSUMBTRIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Drops the RGSUMBTRIDBER_ prefix for display, so component-model consumers see the
            ''' bare table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
            Public Property RGSUMBTRIDBER_ID As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")> _
            Public Property RGSUMBTRIDBER_IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")> _
            Public Property RGSUMBTRIDBER_IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
            Public Property RGSUMBTRIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")> _
            Public Property RGSUMBTRIDBER_IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike its siblings, this display name is not the table column name: the VALUE
            ''' column is presented as RGSUMBTRIDBER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("RGSUMBTRIDBER_DESC")> _
            Public Property RGSUMBTRIDBER_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property RGSUMBTRIDBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property RGSUMBTRIDBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property RGSUMBTRIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This display name also differs from the column name: VALUEDB is shown as
            ''' RGSUMBTRIDBER, with no suffix. Like every property in this class, it reads and
            ''' writes through the view's column by casting _container to RGSUMBTRIDBERView.
            ''' </summary>
            <System.ComponentModel.DisplayName("RGSUMBTRIDBER")> _
            Public Property RGSUMBTRIDBER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, RGSUMBTRIDBERView).RGSUMBTRIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

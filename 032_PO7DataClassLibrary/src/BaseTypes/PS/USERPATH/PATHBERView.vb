' Exposes the PATHBER child records of a USERPATH entry in two layers: PATHBERTable stores
' thirteen typed columns and creates PATHBERRow objects, and PATHBERView wraps that table with ten
' PATHBER_-prefixed view columns that PATHBERRowView reads and writes. CreateColumns fetches the
' source table under the key PATHBER and binds each view column to the table column with the same
' suffix, so a row view property goes through a view column that is tied to a table column. The
' table's CreateView picks a view constructor from the runtime type of the parent row. Its NewRow
' sets the primary key of each new row to the row's identifier before returning it.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Common
Imports ObroFen.Species

Namespace BaseTypes.PS.USERPATH

    Partial Public Class PATHBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Properties"

        Partial Public Class PATHBERRowView
            Inherits ObroFen.Data.ModelRowView
#Region "BusinessLayer"

#End Region

            ''' <summary>
            ''' Each property casts the owning container to PATHBERView and goes through the
            ''' matching view column, so a row view whose _container is another view type throws
            ''' InvalidCastException on first access. DisplayName supplies the label that
            ''' ComponentModel property descriptors report.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property [PATHBER_ID] As String
                Get
                    ' Get(Of String) receives the view column rather than the table column; the
                    ' view column holds the link to PATHBERTable.IDColumn that CreateColumns set
                    ' up.
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDColumn])
                End Get
                Set(value As String)
                    ' The setter uses the same view column as the getter, so reads and writes of
                    ' this property address one column.
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property [PATHBER_IDFIC] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDFICColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDFICColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property [PATHBER_IDQMODE] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDQMODEColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDQMODEColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property [PATHBER_IDINFOCONDPARAM] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDINFOCONDPARAMColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDINFOCONDPARAMColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("IDDB")>
            Public Property [PATHBER_IDDB] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDDBColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_IDDBColumn], value)
                End Set
            End Property


            ''' <summary>
            ''' The display label here is PATHBER_DESC rather than the property name, so anything
            ''' keyed on DisplayName sees that string, while the view column stays named
            ''' PATHBER_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("PATHBER_DESC")>
            Public Property [PATHBER_VALUE] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property [PATHBER_VALUEFIC] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEFICColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEFICColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property [PATHBER_VALUEQMODE] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEQMODEColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEQMODEColumn], value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property [PATHBER_VALUEINFOCONDPARAM] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEINFOCONDPARAMColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEINFOCONDPARAMColumn], value)
                End Set
            End Property


            ''' <summary>
            ''' The display label is PATHBER, while the property and the view column are
            ''' PATHBER_VALUEDB; code that matches by DisplayName must use the shorter string.
            ''' </summary>
            <System.ComponentModel.DisplayName("PATHBER")>
            Public Property [PATHBER_VALUEDB] As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEDBColumn])
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PATHBERView).[PATHBER_VALUEDBColumn], value)
                End Set
            End Property


        End Class

#End Region

#Region "Columns"

        ''' <summary>
        ''' Each backing field is Protected and is assigned in CreateColumns; until that runs, the
        ''' public accessor returns Nothing, and the row view properties would pass Nothing to
        ''' Get/Set.
        ''' </summary>
        Protected _PATHBER_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Read-only, so callers can pass the column to Get/Set or look up values but cannot
        ''' replace the column that the row views depend on.
        ''' </summary>
        Public ReadOnly Property [PATHBER_IDColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_IDColumn
            End Get
        End Property
        Protected _PATHBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_IDFICColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_IDFICColumn
            End Get
        End Property
        Protected _PATHBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_IDQMODEColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_IDQMODEColumn
            End Get
        End Property
        Protected _PATHBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_IDINFOCONDPARAMColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Protected _PATHBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_IDDBColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_IDDBColumn
            End Get
        End Property
        Protected _PATHBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_VALUEColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_VALUEColumn
            End Get
        End Property
        Protected _PATHBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_VALUEFICColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_VALUEFICColumn
            End Get
        End Property
        Protected _PATHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_VALUEQMODEColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _PATHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_VALUEINFOCONDPARAMColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _PATHBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property [PATHBER_VALUEDBColumn] As ModelColumn(Of String, String)
            Get
                Return _PATHBER_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "Create/Init"

        ''' <summary>
        ''' Every constructor passes the same view name, USERPATH_PATHBER. This one roots the view
        ''' directly on a table, which is the form CreateView uses when there is no parent row.
        ''' </summary>
        Public Sub New(mt As PATHBERTable)
            MyBase.New("USERPATH_PATHBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the static type they accept. CreateView can
        ''' therefore forward a parent as either a view row or a table row, of USERPATH or of
        ''' PATHBER itself, together with the linking relation.
        ''' </summary>
        Public Sub New(parentRow As USERPATHView.USERPATHRowView, relation As ModelRelation)
            MyBase.New("USERPATH_PATHBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As USERPATHView.USERPATHTable.USERPATHRow, relation As ModelRelation)
            MyBase.New("USERPATH_PATHBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A PATHBER row can itself act as the parent, so a PATHBER view can be created beneath
        ''' another PATHBER row through the given relation.
        ''' </summary>
        Public Sub New(parentRow As PATHBERRowView, relation As ModelRelation)
            MyBase.New("USERPATH_PATHBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As PATHBERTable.PATHBERRow, relation As ModelRelation)
            MyBase.New("USERPATH_PATHBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the ten view columns from the source table. PKEY, REFPKEY and IDX get no view
        ''' column, so they are reachable only through PATHBERRow.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The table is fetched by the key PATHBER, the same string that PATHBERTable passes to
            ' its base constructor; DirectCast throws if the entry under that key is a different
            ' table type.
            Dim sourceTable = DirectCast(_tables("PATHBER"), PATHBERTable)

            ' Each pair creates the wrapper and stores it in its field, where the typed accessor
            ' and the row view properties can reach it. It then adds the wrapper to Columns, the
            ' collection the base view holds.
            _PATHBER_IDColumn = New ModelColumn(Of String, String)("PATHBER_ID", sourceTable.IDColumn)
            Me.Columns.Add(_PATHBER_IDColumn)

            _PATHBER_IDFICColumn = New ModelColumn(Of String, String)("PATHBER_IDFIC", sourceTable.IDFICColumn)
            Me.Columns.Add(_PATHBER_IDFICColumn)

            _PATHBER_IDQMODEColumn = New ModelColumn(Of String, String)("PATHBER_IDQMODE", sourceTable.IDQMODEColumn)
            Me.Columns.Add(_PATHBER_IDQMODEColumn)

            _PATHBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PATHBER_IDINFOCONDPARAM", sourceTable.IDINFOCONDPARAMColumn)
            Me.Columns.Add(_PATHBER_IDINFOCONDPARAMColumn)

            _PATHBER_IDDBColumn = New ModelColumn(Of String, String)("PATHBER_IDDB", sourceTable.IDDBColumn)
            Me.Columns.Add(_PATHBER_IDDBColumn)

            _PATHBER_VALUEColumn = New ModelColumn(Of String, String)("PATHBER_VALUE", sourceTable.VALUEColumn)
            Me.Columns.Add(_PATHBER_VALUEColumn)

            _PATHBER_VALUEFICColumn = New ModelColumn(Of String, String)("PATHBER_VALUEFIC", sourceTable.VALUEFICColumn)
            Me.Columns.Add(_PATHBER_VALUEFICColumn)

            _PATHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PATHBER_VALUEQMODE", sourceTable.VALUEQMODEColumn)
            Me.Columns.Add(_PATHBER_VALUEQMODEColumn)

            _PATHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PATHBER_VALUEINFOCONDPARAM", sourceTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_PATHBER_VALUEINFOCONDPARAMColumn)

            ' The last mapping turns VALUEDB into PATHBER_VALUEDB. This gives ten view columns in
            ' the same order as the table columns from ID onward.
            _PATHBER_VALUEDBColumn = New ModelColumn(Of String, String)("PATHBER_VALUEDB", sourceTable.VALUEDBColumn)
            Me.Columns.Add(_PATHBER_VALUEDBColumn)

        End Sub

#End Region

#Region "Overrides"
        ''' <summary>
        ''' Reports PATHBERRowView, the type NewRow produces, whereas the table's own RowType
        ''' reports PATHBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PATHBERRowView)
            End Get
        End Property
        ''' <summary>
        ''' Wraps an inner table row in a row view. CType throws InvalidCastException unless
        ''' innerRow is a PATHBERRow or derives from it.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New PATHBERRowView(Me, CType(innerRow, PATHBERTable.PATHBERRow))
        End Function
#End Region

#Region "Table"

        ''' <summary>
        ''' Holds the stored data. The thirteen columns are ReadOnly instance fields created with
        ''' New, so each table instance gets its own column objects at construction.
        ''' </summary>
        Public Class PATHBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column here flagged IsPKey. InitRow fills the primary key column
            ''' with the row identifier, and REFPKEY sits beside it as a separate string column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column; it is created with 0 as its second argument,
            ''' where each string column gets Nothing.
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
            ''' Parameterless and Protected, and used by Clone to build a table with no parent. Both
            ''' constructors run AddColumns before InitClass, so the column collection is already
            ''' filled when InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PATHBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' In the child form, the parent USERPATH table goes to the base together with the name
            ''' PATHBER, which is the same string CreateColumns uses as its lookup key.
            ''' </summary>
            Public Sub New(parentTable As USERPATHView.USERPATHTable)
                MyBase.New("PATHBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' A clone starts from the parentless constructor, so InitClone receives a table that
            ''' already has all thirteen columns added and has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PATHBERTable())
            End Function

            ''' <summary>
            ''' Adds all thirteen fields to the base Columns collection: PKEY, REFPKEY and IDX
            ''' first, then the ten data columns in the order CreateColumns maps them.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a
            ''' table-rooted view, the four listed row types give a child view through
            ''' parentRelation, and any other type goes to the base. For example, a USERPATHRowView
            ''' parent yields New PATHBERView(thatRow, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim d As ObroFen.Data.ModelView
                ' With no parent row the result is a top-level view, and parentRelation is not
                ' used in this branch.
                If parentRow Is Nothing Then
                    d = New PATHBERView(Me)
                ElseIf TypeOf parentRow Is USERPATHView.USERPATHRowView Then
                    d = New PATHBERView(DirectCast(parentRow, USERPATHView.USERPATHRowView), parentRelation)
                ElseIf TypeOf parentRow Is USERPATHView.USERPATHTable.USERPATHRow Then
                    d = New PATHBERView(DirectCast(parentRow, USERPATHView.USERPATHTable.USERPATHRow), parentRelation)
                ElseIf TypeOf parentRow Is PATHBERRowView Then
                    d = New PATHBERView(DirectCast(parentRow, PATHBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is PATHBERRow Then
                    d = New PATHBERView(DirectCast(parentRow, PATHBERRow), parentRelation)
                Else
                    ' Row types not listed above are left to the base CreateView.
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Sets the row's primary key value to its RowIdentifier, so a row made by NewRow
            ''' starts with a key without the caller assigning one; the same row object is returned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row built here passes through InitRow before the caller sees it, so it arrives
            ''' with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PATHBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PATHBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a child kind, which fits its constructor taking a USERPATH
            ''' parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors over the thirteen table columns. Each one casts _container to
            ''' PATHBERTable and reads or writes the matching column field.
            ''' </summary>
            Public Class PATHBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As PATHBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' A row from NewRow already holds its RowIdentifier here through InitRow;
                ''' assigning this property replaces that value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer, matching its ModelColumn(Of Integer); every
                ''' other property in this row is String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, PATHBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, PATHBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PATHBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PATHBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

    End Class

End Namespace

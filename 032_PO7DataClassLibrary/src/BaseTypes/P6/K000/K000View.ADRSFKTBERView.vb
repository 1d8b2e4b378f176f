' Adds typed accessors for more K000 columns to the K000 row view, and defines the ADRSFKTBER view
' together with its backing table, table row and row view. ADRSFKTBERTable holds eight columns per
' row. Its CreateView picks the ADRSFKTBERView constructor that matches the runtime type of the
' parent row. ADRSFKTBERView.CreateColumns then builds five view columns, each wrapping one of the
' table's value columns, and NewRow wraps each table row in an ADRSFKTBERRowView. Every accessor
' reaches its column by casting its container to the concrete view or table type, so these rows
' and row views work only inside containers of exactly those types.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K000

    Partial Public Class K000View
        Inherits Specialized.ModelView

        Partial Public Class K000RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each K000 property below fetches its column from the containing K000View on every
            ''' get and set rather than caching it. A row view whose container is not a K000View
            ''' therefore throws an InvalidCastException on its first access, not when it is
            ''' created.
            ''' </summary>
            <DisplayName("TRNBEIRGGRU")>
            Public Property K000_TRNBEIRGGRU As String
                Get
                    ' CType fixes which view's column set is used, and DirectCast then picks the
                    ' typed Get overload, so the getter returns a String without any further
                    ' conversion.
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_TRNBEIRGGRUColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The explicit Of String matches the column cast just before it; the setter
                    ' and getter must use the same column property, or a value written here would
                    ' go to a different column than the one read back.
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_TRNBEIRGGRUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UIDBEATAX")>
            Public Property K000_UIDBEATAX As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UIDBEATAXColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_UIDBEATAXColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Integer properties cast their column to ModelColumn(Of Integer). The type argument
            ''' in the cast must match the column's actual type argument, because DirectCast between
            ''' generic types with different arguments fails at runtime.
            ''' </summary>
            <DisplayName("UPDATHUMB")>
            Public Property K000_UPDATHUMB As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UPDATHUMBColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_UPDATHUMBColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("USENGL")>
            Public Property K000_USENGL As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_USENGLColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_USENGLColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' The property and display names keep the umlaut as written. Visual Basic accepts it
            ''' in identifiers, and anything that binds by name must use the same spelling.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property K000_USERÄN1 As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property K000_USERÄN2 As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property K000_USERÄN3 As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property K000_USERZU As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZÄNDERBAR")>
            Public Property K000_UZÄNDERBAR As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UZÄNDERBARColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_UZÄNDERBARColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("UZAUFBER")>
            Public Property K000_UZAUFBER As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UZAUFBERColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_UZAUFBERColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZBLDVOR")>
            Public Property K000_UZBLDVOR As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UZBLDVORColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_UZBLDVORColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZDELOPT")>
            Public Property K000_UZDELOPT As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UZDELOPTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_UZDELOPTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' UZLNG is the only Double property in the K000 part, so its getter and setter keep
            ''' the ModelColumn(Of Double) cast in step with that column's type.
            ''' </summary>
            <DisplayName("UZLNG")>
            Public Property K000_UZLNG As Double
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UZLNGColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(CType(Me._Container, K000View).K000_UZLNGColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("UZPUNIOPT")>
            Public Property K000_UZPUNIOPT As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_UZPUNIOPTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_UZPUNIOPTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("V12NOCHNG")>
            Public Property K000_V12NOCHNG As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_V12NOCHNGColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_V12NOCHNGColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("VERPROB")>
            Public Property K000_VERPROB As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_VERPROBColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_VERPROBColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("VERPROBC16")>
            Public Property K000_VERPROBC16 As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_VERPROBC16Column, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_VERPROBC16Column, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("VERPROBC17")>
            Public Property K000_VERPROBC17 As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_VERPROBC17Column, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_VERPROBC17Column, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("WDOPTIONS")>
            Public Property K000_WDOPTIONS As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_WDOPTIONSColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, K000View).K000_WDOPTIONSColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("WKURSINRG")>
            Public Property K000_WKURSINRG As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_WKURSINRGColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_WKURSINRGColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("WKURSLKOS2RG")>
            Public Property K000_WKURSLKOS2RG As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_WKURSLKOS2RGColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_WKURSLKOS2RGColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' Adding another K000 property here also requires a matching column property on
            ''' K000View, because every accessor in this class reads its column from there.
            ''' </summary>
            <DisplayName("WPMDEFAULT")>
            Public Property K000_WPMDEFAULT As Integer
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, K000View).K000_WPMDEFAULTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(CType(Me._Container, K000View).K000_WPMDEFAULTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class ADRSFKTBERView
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Roots the view directly on a table with no parent row. CreateView uses this overload
        ''' when it receives no parent row, and like every overload here it passes the view name
        ''' K000_ADRSFKTBER to the base.
        ''' </summary>
        Public Sub New(mt As ADRSFKTBERTable)
            MyBase.New("K000_ADRSFKTBER", DirectCast(mt, Specialized.ModelTable))
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent row, which
        ''' lets CreateView call each one right after its matching TypeOf check.
        ''' </summary>
        Public Sub New(parentRow As K000View.K000RowView, relation As ModelRelation)
            MyBase.New("K000_ADRSFKTBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As K000View.K000Table.K000Row, relation As ModelRelation)
            MyBase.New("K000_ADRSFKTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting an ADRSFKTBER row view or row as the parent lets this view sit under a row of
        ''' its own kind as well as under a K000 row.
        ''' </summary>
        Public Sub New(parentRow As ADRSFKTBERRowView, relation As ModelRelation)
            MyBase.New("K000_ADRSFKTBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As ADRSFKTBERTable.ADRSFKTBERRow, relation As ModelRelation)
            MyBase.New("K000_ADRSFKTBER", parentRow, relation)
        End Sub

#Region "Column definitions"

        ''' <summary>
        ''' These backing fields stay Nothing until CreateColumns runs, so the public column
        ''' properties below return Nothing before then, and the row view accessors that read them
        ''' would fail.
        ''' </summary>
        Protected _ADRSFKTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRSFKTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRSFKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRSFKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRSFKTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds one view column for each value column of the ADRSFKTBER table held in _tables,
        ''' naming each with the ADRSFKTBER_ prefix. PKEY, REFPKEY and IDX get no view column, so
        ''' they are reachable only through ADRSFKTBERRow.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The entry stored under the name ADRSFKTBER must be an ADRSFKTBERTable; otherwise
            ' DirectCast throws before any view column exists.
            Dim t = DirectCast(_tables.Value("ADRSFKTBER"), ADRSFKTBERTable)

            _ADRSFKTBER_VALUEColumn = New ModelColumn(Of String, String)("ADRSFKTBER_VALUE", DirectCast(t.VALUEColumn, ModelColumn), Nothing, Nothing)
            ' Each column is added right after it is created, which fixes the order in Columns as
            ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and then VALUEDB.
            Me.Columns.Add(_ADRSFKTBER_VALUEColumn)
            _ADRSFKTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSFKTBER_VALUEFIC", DirectCast(t.VALUEFICColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(_ADRSFKTBER_VALUEFICColumn)
            _ADRSFKTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSFKTBER_VALUEQMODE", DirectCast(t.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(_ADRSFKTBER_VALUEQMODEColumn)
            _ADRSFKTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSFKTBER_VALUEINFOCONDPARAM", DirectCast(t.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(_ADRSFKTBER_VALUEINFOCONDPARAMColumn)
            _ADRSFKTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSFKTBER_VALUEDB", DirectCast(t.VALUEDBColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(_ADRSFKTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These properties give read-only access to the columns built by CreateColumns. Every
        ''' ADRSFKTBERRowView get and set goes through them, so replacing a column must happen in
        ''' CreateColumns and not through these properties.
        ''' </summary>
        Public ReadOnly Property ADRSFKTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view. The DirectCast requires the
        ''' inner row to be an ADRSFKTBERRow, so a row of any other type throws here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSFKTBERRowView(Me, DirectCast(innerRow, ADRSFKTBERTable.ADRSFKTBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type that NewRow creates, which is distinct from the table's own
        ''' row type further down.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSFKTBERRowView)
            End Get
        End Property

        Partial Public Class ADRSFKTBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. The second constructor argument is Nothing
            ''' for every string column and 0 for IDX. Instance field initializers run once per
            ''' table, so every ADRSFKTBERTable, including clones, owns separate column objects.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Builds a table with no parent. It is protected, so outside code reaches it only
            ''' indirectly, for example through Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSFKTBER")
                ' Visual Basic runs the field initializers right after MyBase.New, so all eight
                ' column fields are already set by the time AddColumns registers them.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Both constructors call AddColumns before InitClass, so the two construction paths
            ''' differ only in whether a parent K000Table is passed to the base.
            ''' </summary>
            Public Sub New(parentTable As K000View.K000Table)
                MyBase.New("ADRSFKTBER", DirectCast(parentTable, Specialized.ModelTable))
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from a new table built by the parameterless constructor, with its own column
            ''' objects and no parent table, and returns whatever InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(DirectCast(New ADRSFKTBERTable, Specialized.ModelTable))
            End Function

            ''' <summary>
            ''' Registers the eight column fields in a fixed order with PKEY first. Both
            ''' constructors call this exactly once, so calling it again would register the same
            ''' column objects twice.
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
            ''' Chooses a view constructor by the runtime type of parentRow, checked in order.
            ''' Nothing gives a table-rooted view and ignores parentRelation. A K000 row view or
            ''' row, or an ADRSFKTBER row view or row, gives a view under that parent. For example,
            ''' a K000Table.K000Row fails the first two checks and reaches the overload that takes
            ''' K000Row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New ADRSFKTBERView(Me)
                ElseIf TypeOf parentRow Is K000View.K000RowView Then
                    Return New ADRSFKTBERView(DirectCast(parentRow, K000View.K000RowView), parentRelation)
                ElseIf TypeOf parentRow Is K000View.K000Table.K000Row Then
                    Return New ADRSFKTBERView(DirectCast(parentRow, K000View.K000Table.K000Row), parentRelation)
                ElseIf TypeOf parentRow Is ADRSFKTBERView.ADRSFKTBERRowView Then
                    Return New ADRSFKTBERView(DirectCast(parentRow, ADRSFKTBERView.ADRSFKTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow Then
                    Return New ADRSFKTBERView(DirectCast(parentRow, ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow), parentRelation)
                Else
                    ' Any other parent row type is handed to the base implementation together with
                    ' the unchanged relation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the new row's primary key column to the row's RowIdentifier, so a row from
            ''' NewRow already carries a key before the caller fills in any other value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row this table creates passes through InitRow, so the key assignment cannot be
            ''' skipped by callers who use NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSFKTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSFKTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports CollectionTable for every instance of this table, whatever its parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.CollectionTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties look up their column on the owning table at each access.
            ''' The DirectCast on _container throws if the row is held by a container of any other
            ''' type.
            ''' </summary>
            Public Class ADRSFKTBERRow
                Inherits ModelRow

                Public Sub New(table As ADRSFKTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY can be set directly, which overwrites the key that InitRow assigned from
                ''' RowIdentifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column of this table, and a new row starts from the
                ''' column's 0 argument rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ADRSFKTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ADRSFKTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ADRSFKTBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display name here is ADRSFKTBER_DESC rather than the property's own name.
            ''' Anything that shows or looks up columns by display name sees that label.
            ''' </summary>
            <DisplayName("ADRSFKTBER_DESC")>
            Public Property ADRSFKTBER_VALUE As String
                Get
                    ' The view column is cast to the single-argument ModelColumn(Of String) so
                    ' that the typed Get overload applies. A container that is not an
                    ' ADRSFKTBERView throws before the read.
                    Return Me.Get(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property ADRSFKTBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property ADRSFKTBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property ADRSFKTBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' This property is labelled ADRSFKTBER, the bare table name, rather than VALUEDB. A
            ''' grid bound to these row views therefore shows it under that name.
            ''' </summary>
            <DisplayName("ADRSFKTBER")>
            Public Property ADRSFKTBER_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(CType(Me._Container, ADRSFKTBERView).ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace

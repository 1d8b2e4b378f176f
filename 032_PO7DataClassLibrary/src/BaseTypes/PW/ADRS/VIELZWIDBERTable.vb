' Defines a typed table named VIELZWIDBER and a view over it that is registered as
' P5ADRS_VIELZWIDBER, together with their row classes. The table holds thirteen columns: PKEY,
' REFPKEY and IDX, then five ID-prefixed and five VALUE-prefixed string columns. The view
' republishes only those ten string columns, each wrapped in a view column whose name carries the
' VIELZWIDBER_ prefix. The table's CreateView picks a view constructor from the runtime type of
' the parent row. The view's CreateColumns then looks up the table under the key VIELZWIDBER and
' binds its columns to it. New table rows get their primary key from InitRow. Row views read and
' write through the view columns, which in turn point back at the table columns.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS

    ''' <summary>
    ''' View over the VIELZWIDBER table; every constructor passes the same view name,
    ''' P5ADRS_VIELZWIDBER, and differs only in what parent it is anchored to.
    ''' </summary>
    Public Class VIELZWIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column fields, one per exposed table column; they are assigned only inside
        ''' CreateColumns, so each stays Nothing until that override has run.
        ''' </summary>
        Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view with no parent row; the table's CreateView uses this overload whenever
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As VIELZWIDBERTable)
            MyBase.New("P5ADRS_VIELZWIDBER", mt)
        End Sub

        ''' <summary>
        ''' Anchors the view to a parent view row through the given relation; CreateView takes this
        ''' path for a P5ADRSView.P5ADRSRowView parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload but for a raw P5ADRSRow parent; CreateView routes to it
        ''' after the row-view test fails.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view of this same view as parent, so a VIELZWIDBER view can be nested
        ''' under one of its own rows via the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the self-parent overload, taken by CreateView for a
        ''' VIELZWIDBERRow parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the ten view columns, each named VIELZWIDBER_ plus the table column name and
        ''' backed by that table column; PKEY, REFPKEY and IDX get no view column, so they are not
        ''' reachable through this view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The table is looked up by the key VIELZWIDBER; if that entry holds some other table
            ' type, the CType throws an InvalidCastException before any column is built.
            Dim mt As VIELZWIDBERTable = CType(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)
            ' Each field is assigned before its Columns.Add call, so the public property and the
            ' Columns collection refer to the same ModelColumn instance.
            _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", mt.IDColumn)
            Columns.Add(_VIELZWIDBER_IDColumn)
            _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", mt.IDFICColumn)
            Columns.Add(_VIELZWIDBER_IDFICColumn)
            _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", mt.IDQMODEColumn)
            Columns.Add(_VIELZWIDBER_IDQMODEColumn)
            _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
            _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", mt.IDDBColumn)
            Columns.Add(_VIELZWIDBER_IDDBColumn)
            _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", mt.VALUEColumn)
            Columns.Add(_VIELZWIDBER_VALUEColumn)
            _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_VIELZWIDBER_VALUEFICColumn)
            _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
            _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
            _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_VIELZWIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors over the fields set in CreateColumns; they return Nothing if read
        ''' before that override has run.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row in a VIELZWIDBERRowView bound to this view; an inner row that is not a
        ''' VIELZWIDBERRow makes the CType throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type that NewRow produces, so it matches the objects the view hands
        ''' out.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table named VIELZWIDBER; its column fields are created with the instance, and both
        ''' constructors register them through AddColumns.
        ''' </summary>
        Public Class VIELZWIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' The only column flagged IsPKey; InitRow fills the primary-key column of every new
            ''' row from the row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only non-string column; all the others, including the keys, are String.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

#Region "New Classes"

            ''' <summary>
            '''   parameterless constructor used by Clone().
            ''' </summary>
            Protected Sub New()
                ' AddColumns runs before InitClass, so the full column set is already registered
                ' by the time InitClass is called.
                MyBase.New("VIELZWIDBER")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor used when the table hangs under a P5ADRSTable; it follows the same
            ''' AddColumns-then-InitClass order as the parameterless one.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New("VIELZWIDBER", parentTable)

                AddColumns()
                InitClass()

            End Sub

#End Region

#Region "Cloning"

            ''' <summary>
            '''     create a structural Clone using the parameterless New()
            ''' </summary>
            ''' <remarks>Note: copies Expressions, ExtendedProperties, but skips Events subscriptions</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The clone comes from the protected parameterless constructor, so it gets fresh
                ' column objects and no parent table; no rows are copied here.
                Dim result As ObroFen.Data.ModelTable = New VIELZWIDBERTable()

                ' just copy "static" an "runtime" functions
                Expressions.CopyTo(result.Expressions)
                ' Only Expressions and ExtendedProperties are carried over, both copied into the
                ' new table's own collections.
                ExtendedProperties.CopyTo(result.ExtendedProperties)

                Return result

            End Function

#End Region

            ''' <summary>
            ''' Registers the thirteen column fields on the table, in declaration order from PKEY to
            ''' VALUEDB.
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
            ''' Chooses a view constructor from the runtime type of parentRow, testing the types in
            ''' a fixed order and falling back to the base implementation for any unmatched type.
            ''' For example, a P5ADRSRowView parent yields a VIELZWIDBERView anchored to that row
            ''' and the given relation.
            ''' </summary>
            Public Overrides Function CreateView(
                      ByVal parentRelation As ModelRelation,
                      ByVal parentRow As ModelRowBase
              ) As ObroFen.Data.ModelView

                Dim result As ObroFen.Data.ModelView

                ' With no parent row the relation argument is ignored and a root view over this
                ' table is returned.
                If parentRow Is Nothing Then
                    result = New VIELZWIDBERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    result = New VIELZWIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    result = New VIELZWIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is VIELZWIDBERRowView Then
                    result = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow Then
                    result = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
                Else
                    ' Any parent row type not listed above is handled by ModelTable's own
                    ' CreateView.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result

            End Function

            ''' <summary>
            ''' Fills the primary-key column of the new row with its RowIdentifier and returns the
            ''' same instance, so NewRow can wrap construction and initialisation in one expression.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' PrimaryKeyColumn is resolved by the base table; PKEYColumn is the only column
                ' here flagged IsPKey.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Every row made through this method passes through InitRow, so it already has its
            ''' primary key when returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New VIELZWIDBERRow(Me))

            End Function

            ''' <summary>
            ''' Row type reported for raw table rows, as opposed to the view's VIELZWIDBERRowView.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies the table as a domain table for code that inspects
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DomainTable
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties cast _container to VIELZWIDBERTable on every access and
            ''' go through the base Get and Set with the matching column.
            ''' </summary>
            Public Class VIELZWIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VIELZWIDBERTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Filled automatically by InitRow from RowIdentifier when the row comes from the
                ''' table's NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' REFPKEY is stored like any other string column; no code shown here sets it
                ''' automatically.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer-typed, so the getter and setter use the Integer column rather than a
                ''' String one.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The ID and VALUE groups each have the same five variants, and each property maps
                ''' one-to-one onto the column of the same name.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).IDColumn, value)
                    End Set
                End Property


                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Plain pass-through to VALUEColumn; the view exposes the same column as
                ''' VIELZWIDBER_VALUE under a different display name.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, VIELZWIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VIELZWIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class VIELZWIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that component-model consumers such as grids show; most
            ''' labels repeat the column name without the VIELZWIDBER_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property VIELZWIDBER_ID() As String
                Get
                    ' Row view accessors cast _container to VIELZWIDBERView and use its view
                    ' columns, which are backed by the matching table columns.
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property VIELZWIDBER_IDFIC() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property VIELZWIDBER_IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property VIELZWIDBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")>
            Public Property VIELZWIDBER_IDDB() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is labelled VIELZWIDBER_DESC rather than VALUE, so its displayed
            ''' caption differs from both the property and column names.
            ''' </summary>
            <System.ComponentModel.DisplayName("VIELZWIDBER_DESC")>
            Public Property VIELZWIDBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labels for the remaining VALUE variants repeat the table column name as it stands.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property VIELZWIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property VIELZWIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property VIELZWIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column is labelled with the bare name VIELZWIDBER, unlike the other
            ''' VALUE variants.
            ''' </summary>
            <System.ComponentModel.DisplayName("VIELZWIDBER")>
            Public Property VIELZWIDBER_VALUEDB() As String
                Get
                    ' Reading goes through the view column, so it throws if the row view's
                    ' container is not a VIELZWIDBERView.
                    Return Me.Get(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

' Defines a typed view named "VGAR_VSTBER" over a raw table named "VSTBER", along with the table's
' row class and the view's row class. The table declares thirteen columns. It stamps each new
' row's identifier into its key column, and it picks a view constructor from the runtime type of
' the parent row it is given. In CreateColumns the view looks up the "VSTBER" table and exposes
' ten of its columns under names prefixed with "VSTBER_", leaving out PKEY, REFPKEY and IDX. Both
' row classes read and write values through the column objects of their container, so each one
' needs its container to be the matching table or view type.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.VGAR
    ''' <summary>
    ''' View class. The table column objects are reached through _tables, the row objects through
    ''' VSTBERRowView, and the constructor choice through VSTBERTable.CreateView.
    ''' </summary>
    Public Class VSTBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a view directly over a table, with no parent row. VSTBERTable.CreateView uses
        ''' this when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As VSTBERView.VSTBERTable)
            MyBase.New("VGAR_VSTBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors differ only in the static type of parentRow. Each
        ''' passes the same view name, the row and the relation to the base, so CreateView can hand
        ''' over a row it has already cast.
        ''' </summary>
        Public Sub New(parentRow As VGARView.VGARRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("VGAR_VSTBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As VGARView.VGARTable.VGARRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("VGAR_VSTBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A VSTBER row can itself be the parent, so a view of this table can sit under a row of
        ''' the same table through the given relation.
        ''' </summary>
        Public Sub New(parentRow As VSTBERView.VSTBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("VGAR_VSTBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As VSTBERView.VSTBERTable.VSTBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("VGAR_VSTBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The "VSTBER" entry in _tables.Value has to hold a VSTBERTable. An entry of any other
            ' table type makes DirectCast throw before any column is added.
            Dim t = DirectCast(_tables.Value("VSTBER"), VSTBERView.VSTBERTable)
            ' Each view column is built from a prefixed name and the table column it maps to. For
            ' example, "VSTBER_ID" maps to the table column "ID". The row view properties reach
            ' values only through these backing fields, so a column created here but not assigned
            ' to its field would leave that property with a Nothing column.
            _VSTBER_IDColumn = New ModelColumn(Of String, String)("VSTBER_ID", t.IDColumn)
            ' Columns are added in the order the table declares them, minus PKEY, REFPKEY and IDX,
            ' which get no view column at all.
            Me.Columns.Add(_VSTBER_IDColumn)
            _VSTBER_IDFICColumn = New ModelColumn(Of String, String)("VSTBER_IDFIC", t.IDFICColumn)
            Me.Columns.Add(_VSTBER_IDFICColumn)
            _VSTBER_IDQMODEColumn = New ModelColumn(Of String, String)("VSTBER_IDQMODE", t.IDQMODEColumn)
            Me.Columns.Add(_VSTBER_IDQMODEColumn)
            _VSTBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VSTBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
            Me.Columns.Add(_VSTBER_IDINFOCONDPARAMColumn)
            _VSTBER_IDDBColumn = New ModelColumn(Of String, String)("VSTBER_IDDB", t.IDDBColumn)
            Me.Columns.Add(_VSTBER_IDDBColumn)
            _VSTBER_VALUEColumn = New ModelColumn(Of String, String)("VSTBER_VALUE", t.VALUEColumn)
            Me.Columns.Add(_VSTBER_VALUEColumn)
            _VSTBER_VALUEFICColumn = New ModelColumn(Of String, String)("VSTBER_VALUEFIC", t.VALUEFICColumn)
            Me.Columns.Add(_VSTBER_VALUEFICColumn)
            _VSTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VSTBER_VALUEQMODE", t.VALUEQMODEColumn)
            Me.Columns.Add(_VSTBER_VALUEQMODEColumn)
            _VSTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VSTBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_VSTBER_VALUEINFOCONDPARAMColumn)
            _VSTBER_VALUEDBColumn = New ModelColumn(Of String, String)("VSTBER_VALUEDB", t.VALUEDBColumn)
            Me.Columns.Add(_VSTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These protected backing fields stay Nothing until CreateColumns runs. The public getters
        ''' below only hand them out and never create them.
        ''' </summary>
        Protected _VSTBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_IDColumn
            End Get
        End Property

        Protected _VSTBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_IDFICColumn
            End Get
        End Property

        Protected _VSTBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_IDQMODEColumn
            End Get
        End Property

        Protected _VSTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VSTBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_IDDBColumn
            End Get
        End Property

        Protected _VSTBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_VALUEColumn
            End Get
        End Property

        Protected _VSTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_VALUEFICColumn
            End Get
        End Property

        Protected _VSTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _VSTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _VSTBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property VSTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VSTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a row of the underlying table in a row view tied to this view. An inner row of any
        ''' other type makes DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New VSTBERView.VSTBERRowView(Me, DirectCast(innerRow, VSTBERView.VSTBERTable.VSTBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which matches the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VSTBERView.VSTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Raw table holding the stored values. The view above maps ten of its columns, and
        ''' CreateView decides which view constructor a parent row leads to.
        ''' </summary>
        Public Class VSTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These public ReadOnly fields are assigned only in the constructors. The view and the
            ''' row class address values through these objects, not by column name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The protected parameterless constructor builds a table without a parent table. Clone
            ''' uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VSTBER")
                ' PKEY is the only column flagged IsPKey. InitRow fills it for every row that
                ' NewRow creates.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is the only Int32 column and the only one built with a second argument, 0.
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' The order matters here. The fields must be assigned before AddColumns, which
                ' would otherwise add Nothing entries, and the columns are in Columns before
                ' InitClass runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the same column set as the parameterless constructor but passes the VGAR
            ''' table to the base as parent. Any change to the columns has to be repeated in both
            ''' constructors.
            ''' </summary>
            Public Sub New(parentTable As VGARView.VGARTable)
                MyBase.New("VSTBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty table through the protected constructor and lets InitClone fill it
            ''' from this one. The new instance is constructed without a parent table argument.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New VSTBERView.VSTBERTable)
            End Function

            ''' <summary>
            ''' Registration order sets each column's position in Columns: PKEY first, then REFPKEY,
            ''' IDX and the ten data columns.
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
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a view
            ''' directly over this table, and parentRelation is then ignored. The two VGAR row types
            ''' and the two VSTBER row types each give a view under that row through parentRelation;
            ''' for example, a VGARRowView parent is cast and passed with the relation. Any other
            ''' row type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VSTBERView(Me)
                ElseIf TypeOf parentRow Is VGARView.VGARRowView Then
                    Return New VSTBERView(DirectCast(parentRow, VGARView.VGARRowView), parentRelation)
                ElseIf TypeOf parentRow Is VGARView.VGARTable.VGARRow Then
                    Return New VSTBERView(DirectCast(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                ElseIf TypeOf parentRow Is VSTBERView.VSTBERRowView Then
                    Return New VSTBERView(DirectCast(parentRow, VSTBERView.VSTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VSTBERView.VSTBERTable.VSTBERRow Then
                    Return New VSTBERView(DirectCast(parentRow, VSTBERView.VSTBERTable.VSTBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the primary key column, so a new row has a
                ' key before any other value is set; here that is PKEYColumn, the column flagged
                ' IsPKey. The same row object is returned.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is created bound to this table, so its typed properties can later cast
                ' _container to VSTBERTable.
                Dim result As ObroFen.Data.ModelRow = New VSTBERView.VSTBERTable.VSTBERRow(Me)
                Return InitRow(result)
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VSTBERView.VSTBERTable.VSTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports tk_raw as this table's kind, which sets it apart from the view
                    ' wrapped around it.
                    Return enumTableKind.tk_raw
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the table. Every property casts _container to VSTBERTable and reads or
            ''' writes through the matching column field, so a row whose container is another type
            ''' throws InvalidCastException on first access.
            ''' </summary>
            Public Class VSTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VSTBERView.VSTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' InitRow fills PKEY when NewRow creates the row. Writing through this setter
                ''' replaces that generated value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY has no view column, so it can be read or written only through this table
                ''' row, not through VSTBERRowView.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Int32 property. The type argument of Get and Set must match the
                ''' column's declared type, Int32 here and String for all the others.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, VSTBERView.VSTBERTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, VSTBERView.VSTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Visual Basic names are case-insensitive, so inside this setter "value" means the
                ''' parameter, not the property VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, VSTBERView.VSTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Row class of VSTBERView. Its properties go through the view's prefixed columns rather
        ''' than the table's, and each one casts _container to VSTBERView. PKEY, REFPKEY and IDX
        ''' have no property here because the view defines no column for them.
        ''' </summary>
        Public Class VSTBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that System.ComponentModel descriptors report for this
            ''' property. Here it is the table column name without the "VSTBER_" prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> Public Property VSTBER_ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")> Public Property VSTBER_IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")> Public Property VSTBER_IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> Public Property VSTBER_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")> Public Property VSTBER_IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is labelled "VSTBER_DESC" rather than "VALUE". Code that finds
            ''' properties by display name must use that text, not the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VSTBER_DESC")> Public Property VSTBER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label follows the table column name, so VSTBER_VALUEFIC is shown as "VALUEFIC".
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> Public Property VSTBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property VSTBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property VSTBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is labelled "VSTBER", not "VALUEDB". Like VSTBER_VALUE, it is one of
            ''' the two properties whose label is not the unprefixed column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VSTBER")> Public Property VSTBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VSTBERView).VSTBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

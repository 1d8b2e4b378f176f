' Builds a view over a table of string values keyed by PKEY. The nested FRSTANLBERTable declares
' eight columns and creates FRSTANLBERRow instances whose primary key is seeded from the row
' identifier. FRSTANLBERView republishes five of the string columns under names prefixed
' "FRSTANLBER_" and wraps each table row in a FRSTANLBERRowView. The table's CreateView chooses
' the view constructor that matches the runtime type of the parent row. Typed properties on both
' row classes cast their container to the matching table or view to find the column object, so a
' row only works inside a container of that type.
Imports ObroFen.Attributes
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.POAG
    ''' <summary>
    ''' Each view this class creates, through any constructor, carries the name "POAG_FRSTANLBER".
    ''' </summary>
    Public Class FRSTANLBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five column fields stay Nothing until CreateColumns runs, and the row view
        ''' properties read them through the container, so a row view used before then has no column
        ''' to read.
        ''' </summary>
        Protected _FRSTANLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _FRSTANLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FRSTANLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FRSTANLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FRSTANLBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view straight over the table with no parent row, which is the case CreateView
        ''' takes when it is given no parent row.
        ''' </summary>
        Public Sub New(mt As FRSTANLBERTable)
            MyBase.New("POAG_FRSTANLBER", mt)
        End Sub

        ''' <summary>
        ''' These four constructors differ only in the type of the parent row, so CreateView can
        ''' pass each parent row kind without losing its static type.
        ''' </summary>
        Public Sub New(parentRow As POAGView.POAGRowView, relation As ModelRelation)
            MyBase.New("POAG_FRSTANLBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As POAGView.POAGTable.POAGRow, relation As ModelRelation)
            MyBase.New("POAG_FRSTANLBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FRSTANLBERRowView, relation As ModelRelation)
            MyBase.New("POAG_FRSTANLBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FRSTANLBERTable.FRSTANLBERRow, relation As ModelRelation)
            MyBase.New("POAG_FRSTANLBER", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()
            ' Looks the source table up under the same name the table hands to its base
            ' constructor, "FRSTANLBER". DirectCast throws if that entry is another table type.
            Dim src As FRSTANLBERTable = DirectCast(_tables.Value("FRSTANLBER"), FRSTANLBERTable)
            ' Each view column pairs a new prefixed name with a source column. PKEY, REFPKEY and
            ' IDX are not republished, so row views do not expose them.
            _FRSTANLBER_VALUEColumn = New ModelColumn(Of String, String)("FRSTANLBER_VALUE", src.VALUEColumn)
            Me.Columns.Add(_FRSTANLBER_VALUEColumn)
            _FRSTANLBER_VALUEFICColumn = New ModelColumn(Of String, String)("FRSTANLBER_VALUEFIC", src.VALUEFICColumn)
            Me.Columns.Add(_FRSTANLBER_VALUEFICColumn)
            _FRSTANLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FRSTANLBER_VALUEQMODE", src.VALUEQMODEColumn)
            Me.Columns.Add(_FRSTANLBER_VALUEQMODEColumn)
            _FRSTANLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FRSTANLBER_VALUEINFOCONDPARAM", src.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_FRSTANLBER_VALUEINFOCONDPARAMColumn)
            _FRSTANLBER_VALUEDBColumn = New ModelColumn(Of String, String)("FRSTANLBER_VALUEDB", src.VALUEDBColumn)
            Me.Columns.Add(_FRSTANLBER_VALUEDBColumn)
        End Sub

        Public ReadOnly Property FRSTANLBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _FRSTANLBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FRSTANLBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FRSTANLBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FRSTANLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FRSTANLBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FRSTANLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FRSTANLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FRSTANLBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FRSTANLBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a FRSTANLBERRow, or DirectCast throws an InvalidCastException. The
        ''' wrapper keeps both this view and that row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FRSTANLBERRowView(Me, DirectCast(innerRow, FRSTANLBERTable.FRSTANLBERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type, not the table's row type, so code that builds rows from the
        ''' view's RowType gets FRSTANLBERRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FRSTANLBERRowView)
            End Get
        End Property

#Region "FRSTANLBERTable"
        Partial Public Class FRSTANLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the primary key, and InitRow fills it for each row that NewRow creates, so
            ''' callers need not supply it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0, while every string column defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone, so a clone is built without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FRSTANLBER")
                ' Registers the columns before InitClass runs, so all eight are already in Columns
                ' by then.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As POAGView.POAGTable)
                MyBase.New("FRSTANLBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The fresh empty instance from the protected constructor is handed to InitClone,
                ' and this table's data never passes through a constructor.
                Return InitClone(New FRSTANLBERTable())
            End Function

            ''' <summary>
            ''' The order of these calls sets the column order in Columns: PKEY first, then REFPKEY,
            ''' IDX and the five value columns.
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

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Dispatches on the runtime type of the parent row. With no parent row, the view
                ' wraps this table directly.
                If parentRow Is Nothing Then
                    Return New FRSTANLBERView(Me)
                ElseIf TypeOf parentRow Is POAGView.POAGRowView Then
                    Return New FRSTANLBERView(DirectCast(parentRow, POAGView.POAGRowView), parentRelation)
                ElseIf TypeOf parentRow Is POAGView.POAGTable.POAGRow Then
                    Return New FRSTANLBERView(DirectCast(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
                ElseIf TypeOf parentRow Is FRSTANLBERRowView Then
                    Return New FRSTANLBERView(DirectCast(parentRow, FRSTANLBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is FRSTANLBERTable.FRSTANLBERRow Then
                    Return New FRSTANLBERView(DirectCast(parentRow, FRSTANLBERTable.FRSTANLBERRow), parentRelation)
                Else
                    ' Any parent row type not listed falls back to the base implementation with
                    ' the arguments unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so a new row
                ' starts with a key taken from its own identifier rather than Nothing.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function [NewRow]() As ModelRowBase
                ' Table-created rows always pass through InitRow. A FRSTANLBERRow built directly
                ' with New skips the key seeding.
                Return InitRow(New FRSTANLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FRSTANLBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as PatConstants.enumTableKind.SimpleType for code that
            ''' branches on TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SimpleType
                End Get
            End Property

            ''' <summary>
            ''' A row tied to a FRSTANLBERTable. Each property looks up its column on that table and
            ''' reads or writes through the base Get and Set.
            ''' </summary>
            Public Class FRSTANLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FRSTANLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The container is cast on each access. A row whose container is not a
                        ' FRSTANLBERTable throws here instead of returning a value.
                        Return [Get](DirectCast([_container], FRSTANLBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast([_container], FRSTANLBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Typed as Integer through ModelColumn(Of Integer), so an unset IDX reads
                        ' as the column default of 0, not Nothing.
                        Return [Get](DirectCast([_container], FRSTANLBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast([_container], FRSTANLBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast([_container], FRSTANLBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast([_container], FRSTANLBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast([_container], FRSTANLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast([_container], FRSTANLBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast([_container], FRSTANLBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class
#End Region

        Partial Public Class FRSTANLBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display name differs from the property name, so ComponentModel-based UI shows
            ''' "FRSTANLBER_DESC" for this value.
            ''' </summary>
            <System.ComponentModel.DisplayName("FRSTANLBER_DESC")>
            Public Property FRSTANLBER_VALUE As String
                Get
                    ' Reads through the view column, which CreateColumns mapped to the table's
                    ' VALUE column, so this value and FRSTANLBERRow.VALUE come from the same
                    ' source column.
                    Return [Get](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes go through the view column to the same source column, so the change
                    ' is visible through FRSTANLBERRow.VALUE as well.
                    [Set](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' For VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM, the display name is the bare table
            ''' column name without the prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FRSTANLBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The display name is the bare table column name, although the property carries the
            ''' "FRSTANLBER_" prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FRSTANLBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The display name is the bare table column name, although the property carries the
            ''' "FRSTANLBER_" prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FRSTANLBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The display name here is the table name "FRSTANLBER" rather than a column name, so
            ''' bound UI labels the VALUEDB value that way.
            ''' </summary>
            <System.ComponentModel.DisplayName("FRSTANLBER")>
            Public Property FRSTANLBER_VALUEDB As String
                Get
                    ' Reads through the view column that CreateColumns built over the table's
                    ' VALUEDB column. Like every property here, it throws if the container is not
                    ' a FRSTANLBERView.
                    Return [Get](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast([_container], FRSTANLBERView).FRSTANLBER_VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace

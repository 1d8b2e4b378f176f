' Presents a child table of string values that hangs under a USERPSWD parent row, in two layers: a
' table of raw rows and a view over it. EXCLCNSTPROFILEBERTable holds eight columns (key, parent
' reference, index and five string values), and its row class reads and writes them through the
' table's column fields. EXCLCNSTPROFILEBERView finds that table under the key
' "EXCLCNSTPROFILEBER" and, in CreateColumns, wraps five of its value columns in view columns with
' prefixed names. The view's NewRow wraps each table row in an EXCLCNSTPROFILEBERRowView, whose
' properties go through those view columns. The table's CreateView picks a view constructor from
' the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PS.USERPSWD
    ''' <summary>
    ''' Only the five value columns are mapped into this view; PKEY, REFPKEY and IDX stay on the
    ''' table and have no view column or row-view property.
    ''' </summary>
    Public Class EXCLCNSTPROFILEBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' These fields are Nothing until CreateColumns assigns them, and the public Column
        ''' properties below return them unchanged, so reading those properties earlier yields
        ''' Nothing.
        ''' </summary>
        Protected _EXCLCNSTPROFILEBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _EXCLCNSTPROFILEBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _EXCLCNSTPROFILEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _EXCLCNSTPROFILEBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "   Constructors...  "

        ''' <summary>
        ''' Every constructor passes the same view name, "USERPSWD_EXCLCNSTPROFILEBER", to the base
        ''' class; this overload takes the table alone with no parent row, and the table's
        ''' CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As EXCLCNSTPROFILEBERTable)
            MyBase.New("USERPSWD_EXCLCNSTPROFILEBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent overloads differ only in the static type of parentRow, so CreateView can
        ''' pass a row cast to its exact type; each forwards the row and relation unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_EXCLCNSTPROFILEBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_EXCLCNSTPROFILEBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As EXCLCNSTPROFILEBERRowView, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_EXCLCNSTPROFILEBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_EXCLCNSTPROFILEBER", parentRow, relation)
        End Sub
        Protected Overrides Sub CreateColumns()

            ' The table is looked up by the same name the table constructors pass to their base;
            ' DirectCast throws InvalidCastException if the entry under that key is not an
            ' EXCLCNSTPROFILEBERTable.
            Dim mt = DirectCast(_tables.Value("EXCLCNSTPROFILEBER"), EXCLCNSTPROFILEBERTable)

            ' Each view column pairs a view-side name, the table column name with an
            ' "EXCLCNSTPROFILEBER_" prefix, with the table column it wraps; the Add calls set the
            ' order of the view's columns.
            _EXCLCNSTPROFILEBER_VALUEColumn = New ModelColumn(Of String, String)("EXCLCNSTPROFILEBER_VALUE", mt.VALUEColumn)
            Me.Columns.Add(_EXCLCNSTPROFILEBER_VALUEColumn)
            _EXCLCNSTPROFILEBER_VALUEFICColumn = New ModelColumn(Of String, String)("EXCLCNSTPROFILEBER_VALUEFIC", mt.VALUEFICColumn)
            Me.Columns.Add(_EXCLCNSTPROFILEBER_VALUEFICColumn)
            _EXCLCNSTPROFILEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("EXCLCNSTPROFILEBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Me.Columns.Add(_EXCLCNSTPROFILEBER_VALUEQMODEColumn)
            _EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EXCLCNSTPROFILEBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn)
            _EXCLCNSTPROFILEBER_VALUEDBColumn = New ModelColumn(Of String, String)("EXCLCNSTPROFILEBER_VALUEDB", mt.VALUEDBColumn)
            Me.Columns.Add(_EXCLCNSTPROFILEBER_VALUEDBColumn)
        End Sub

#End Region '   Constructors...  

#Region "   Columns...  "

        Public ReadOnly Property EXCLCNSTPROFILEBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _EXCLCNSTPROFILEBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property EXCLCNSTPROFILEBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _EXCLCNSTPROFILEBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property EXCLCNSTPROFILEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _EXCLCNSTPROFILEBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property EXCLCNSTPROFILEBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _EXCLCNSTPROFILEBER_VALUEDBColumn
            End Get
        End Property

#End Region '   Columns...  

        ''' <summary>
        ''' The inner row must be an EXCLCNSTPROFILEBERRow, or DirectCast throws; the row view keeps
        ''' both this view and the table row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New EXCLCNSTPROFILEBERRowView(Me, DirectCast(innerRow, EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow))
        End Function

        ''' <summary>
        ''' Matches the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(EXCLCNSTPROFILEBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Rows of this table are created by NewRow, which also assigns their key through InitRow.
        ''' </summary>
        Public Class EXCLCNSTPROFILEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; the field initializers run before the
            ''' constructor bodies call AddColumns, so none of these fields is Nothing there.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Integer column; all others hold strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone to make a table with no parent; AddColumns runs before InitClass so
            ''' the columns are already registered when InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("EXCLCNSTPROFILEBER")
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Links the new table to a USERPSWD parent table by passing it to the base constructor
            ''' together with the table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
                MyBase.New("EXCLCNSTPROFILEBER", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh parentless table via the protected constructor and hands it to
            ''' InitClone to copy this table's state into.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EXCLCNSTPROFILEBERTable)
            End Function

            ''' <summary>
            ''' The order of these Add calls sets the table's column order: PKEY first, then
            ''' REFPKEY, IDX and the five value columns.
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
            ''' Tests the parent row's runtime type in a fixed order: Nothing gives an unparented
            ''' view, then USERPSWD row view, USERPSWD row, this table's row view and this table's
            ''' row; for example a USERPSWDRowView parent takes the second branch. Any other type
            ''' falls through to the base class.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New EXCLCNSTPROFILEBERView(Me)
                End If
                If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                    Return New EXCLCNSTPROFILEBERView(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
                End If
                If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                    Return New EXCLCNSTPROFILEBERView(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
                End If
                If TypeOf parentRow Is EXCLCNSTPROFILEBERRowView Then
                    Return New EXCLCNSTPROFILEBERView(DirectCast(parentRow, EXCLCNSTPROFILEBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow Then
                    Return New EXCLCNSTPROFILEBERView(DirectCast(parentRow, EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key column, so a new row starts with
            ''' its key equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row built here goes through InitRow before it is returned, so it already holds
            ''' its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New EXCLCNSTPROFILEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(EXCLCNSTPROFILEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports this table as a lookup table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Lookup
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to EXCLCNSTPROFILEBERTable on every access to reach
            ''' that table's column field; the cast throws if the row sits in a container of another
            ''' type.
            ''' </summary>
            Public Class EXCLCNSTPROFILEBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As EXCLCNSTPROFILEBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Holds the key that InitRow filled from the row identifier; setting it replaces
                ''' that value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).PKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The parent row's key is kept here as a plain string column.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed as Integer through the IDX column, unlike the string properties around it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Same table column that the view's EXCLCNSTPROFILEBER_VALUE column wraps.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Same table column that the view's EXCLCNSTPROFILEBER_VALUEDB column wraps.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class EXCLCNSTPROFILEBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' The row view's properties go through the view's columns, not the table's, by casting
            ''' _container to EXCLCNSTPROFILEBERView; the DisplayName labels do not always match the
            ''' property names, as here, where VALUE is labelled "EXCLCNSTPROFILEBER_DESC".
            ''' </summary>
            <DisplayName("EXCLCNSTPROFILEBER_DESC")>
            Public Property EXCLCNSTPROFILEBER_VALUE As String
                Get
                    ' The view column returned here wraps mt.VALUEColumn, so this reads the same
                    ' data as the table row's VALUE property.
                    Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEColumn)
                End Get
                Set(Value As String)
                    Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled with the bare table column name, without the view prefix.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property EXCLCNSTPROFILEBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEFICColumn)
                End Get
                Set(Value As String)
                    Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEFICColumn, Value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property EXCLCNSTPROFILEBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEQMODEColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The label again drops the "EXCLCNSTPROFILEBER_" prefix and shows only the table
            ''' column name.
            ''' </summary>
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property EXCLCNSTPROFILEBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEDB value is labelled "EXCLCNSTPROFILEBER", the table's own name, not its
            ''' column name.
            ''' </summary>
            <DisplayName("EXCLCNSTPROFILEBER")>
            Public Property EXCLCNSTPROFILEBER_VALUEDB As String
                Get
                    ' Reads through the view column built from mt.VALUEDBColumn; it returns
                    ' Nothing's column if CreateColumns has not yet run.
                    Return Me.Get(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEDBColumn)
                End Get
                Set(Value As String)
                    Me.Set(DirectCast(_container, EXCLCNSTPROFILEBERView).EXCLCNSTPROFILEBER_VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class
End Namespace

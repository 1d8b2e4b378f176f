' Models a detail table, CNSTPROFILEBER, holding key, REFPKEY and IDX columns plus five string
' value columns, together with a view that exposes only those five value columns under names
' prefixed with "CNSTPROFILEBER_". The nested table registers its columns, gives each new row a
' primary key taken from its row identifier, and hands out typed rows whose properties read and
' write through the table's column objects. CreateView chooses a view constructor from the runtime
' type of the parent row, and every view constructor passes the same view name to the base. The
' view's CreateColumns finds the table registered as "CNSTPROFILEBER" and wraps its value columns,
' and the row-view properties reach those wrappers by casting their container back to
' CNSTPROFILEBERView.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.BL
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.Common
Imports ObroFen.Appenders
Imports PO7DataClassLibrary.BaseTypes.Common.Functions
Imports PO7DataClassLibrary.BaseTypes.Extensions
Imports ObroFen.Export.Data
Namespace BaseTypes.PS.USERPSWD

#Region " Table : CNSTPROFILEBER "
Partial Public Class CNSTPROFILEBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Table half of the pair: owns the column objects that both the typed rows and the view's
    ''' wrapper columns bind to.
    ''' </summary>
    Public Class CNSTPROFILEBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The only column flagged IsPKey; string columns here default to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column and defaults to 0 rather than Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless and protected, so outside code cannot reach it; Clone uses it to build a
        ''' copy that has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CNSTPROFILEBER")

            ' Both constructors call AddColumns before InitClass, so InitClass always runs with
            ' all eight columns already in Columns; reversing the calls would leave the collection
            ' empty at that point.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor that attaches the table to a USERPSWD parent table through the base
        ''' constructor.
        ''' </summary>
        Public Sub New(parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New("CNSTPROFILEBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The fresh table built by the protected constructor already carries all columns from
        ''' AddColumns; InitClone is then given that table to fill.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CNSTPROFILEBERTable)
        End Function

        ''' <summary>
        ''' Sets the table's column order: key, REFPKEY and IDX first, then the five value columns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)

            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Null parent gives a view over this whole table; a USERPSWD or CNSTPROFILEBER parent, as
        ''' row view or plain row, goes to the matching view constructor; any other parent type
        ''' falls through to the base implementation. For example, a CNSTPROFILEBERRow parent
        ''' matches the fourth type check.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New CNSTPROFILEBERView(Me)
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then Return New CNSTPROFILEBERView(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then Return New CNSTPROFILEBERView(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            If TypeOf parentRow Is CNSTPROFILEBERView.CNSTPROFILEBERRowView Then Return New CNSTPROFILEBERView(DirectCast(parentRow, CNSTPROFILEBERView.CNSTPROFILEBERRowView), parentRelation)
            If TypeOf parentRow Is CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow Then Return New CNSTPROFILEBERView(DirectCast(parentRow, CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' A new row receives its own RowIdentifier as its primary key, so it has a key before any
        ''' caller assigns one.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Every row from this table is a CNSTPROFILEBERRow and passes through InitRow, so it
        ''' leaves here with its key already set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CNSTPROFILEBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the typed row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(CNSTPROFILEBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a detail table for the base library.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to CNSTPROFILEBERTable to find its column, so a row held
        ''' by any other container type throws InvalidCastException on access.
        ''' </summary>
        Public Class CNSTPROFILEBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As CNSTPROFILEBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer counterpart of the string properties; an unset row yields the column default
            ''' of 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, CNSTPROFILEBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CNSTPROFILEBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Wrapper columns assigned only in CreateColumns; they and the matching public properties stay
    ''' Nothing until it has run.
    ''' </summary>
    Protected _CNSTPROFILEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _CNSTPROFILEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CNSTPROFILEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CNSTPROFILEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CNSTPROFILEBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View over a whole table; this and the four parent-row constructors all pass the same name
    ''' "USERPSWD_CNSTPROFILEBER".
    ''' </summary>
    Public Sub New(mt As CNSTPROFILEBERTable)
        MyBase.New("USERPSWD_CNSTPROFILEBER", mt)
    End Sub

    ''' <summary>
    ''' Each parent-row constructor matches one branch of the table's CreateView and forwards the
    ''' parent and relation unchanged.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation As ModelRelation)
        MyBase.New("USERPSWD_CNSTPROFILEBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation As ModelRelation)
        MyBase.New("USERPSWD_CNSTPROFILEBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Lets a CNSTPROFILEBER row act as parent of another CNSTPROFILEBER view.
    ''' </summary>
    Public Sub New(parentRow As CNSTPROFILEBERRowView, relation As ModelRelation)
        MyBase.New("USERPSWD_CNSTPROFILEBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As CNSTPROFILEBERTable.CNSTPROFILEBERRow, relation As ModelRelation)
        MyBase.New("USERPSWD_CNSTPROFILEBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The lookup must find a CNSTPROFILEBERTable under "CNSTPROFILEBER" or the cast throws; only
    ''' the five value columns are wrapped, so PKEY, REFPKEY and IDX have no view column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim tbl = DirectCast(_tables.Value("CNSTPROFILEBER"), CNSTPROFILEBERTable)

        ' Each wrapper takes the table column it reads from and a prefixed name, so view column
        ' names cannot clash with the table's plain names.
        _CNSTPROFILEBER_VALUEColumn = New ModelColumn(Of String, String)("CNSTPROFILEBER_VALUE", tbl.VALUEColumn, Nothing, Nothing)
        Columns.Add(_CNSTPROFILEBER_VALUEColumn)
        _CNSTPROFILEBER_VALUEFICColumn = New ModelColumn(Of String, String)("CNSTPROFILEBER_VALUEFIC", tbl.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_CNSTPROFILEBER_VALUEFICColumn)
        _CNSTPROFILEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CNSTPROFILEBER_VALUEQMODE", tbl.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_CNSTPROFILEBER_VALUEQMODEColumn)
        _CNSTPROFILEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CNSTPROFILEBER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_CNSTPROFILEBER_VALUEINFOCONDPARAMColumn)
        _CNSTPROFILEBER_VALUEDBColumn = New ModelColumn(Of String, String)("CNSTPROFILEBER_VALUEDB", tbl.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_CNSTPROFILEBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Public read access to the wrappers; returns Nothing if CreateColumns has not run yet.
    ''' </summary>
    Public ReadOnly Property CNSTPROFILEBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _CNSTPROFILEBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property CNSTPROFILEBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _CNSTPROFILEBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property CNSTPROFILEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CNSTPROFILEBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property CNSTPROFILEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CNSTPROFILEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property CNSTPROFILEBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _CNSTPROFILEBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view; the inner row must be a
    ''' CNSTPROFILEBERRow or the cast throws.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New CNSTPROFILEBERRowView(Me, DirectCast(innerRow, CNSTPROFILEBERTable.CNSTPROFILEBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view class that NewRow builds, matching the table's RowType on the inner
    ''' side.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(CNSTPROFILEBERRowView)
        End Get
    End Property

    Partial Public Class CNSTPROFILEBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName from System.ComponentModel sets the label that binding and property grids
        ''' show, and it differs from the property name here.
        ''' </summary>
        <DisplayName("CNSTPROFILEBER_DESC")>
        Public Property CNSTPROFILEBER_VALUE As String
            Get
                ' The nested row view reads the protected field directly from the containing view,
                ' so the container must be a CNSTPROFILEBERView.
                Return [Get](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Display label is the bare column name without the prefix.
        ''' </summary>
        <DisplayName("VALUEFIC")>
        Public Property CNSTPROFILEBER_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property CNSTPROFILEBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property CNSTPROFILEBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled with the table name instead of its own column name.
        ''' </summary>
        <DisplayName("CNSTPROFILEBER")>
        Public Property CNSTPROFILEBER_VALUEDB As String
            Get
                ' Goes through the VALUEDB wrapper, so reads and writes reach the table's VALUEDB
                ' column.
                Return [Get](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, CNSTPROFILEBERView)._CNSTPROFILEBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class


End Class


#End Region

End Namespace

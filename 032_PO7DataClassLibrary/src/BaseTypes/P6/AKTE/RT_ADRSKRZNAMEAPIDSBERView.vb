' Defines a table of string values tied to an AKTE parent record, together with its row, view and
' row-view classes. The table declares ten columns: a key, a reference key, an integer index and
' seven string value fields. It builds a fresh row with its primary key already filled in. It also
' picks which view constructor to use from the runtime type of a parent row. The view wraps only
' the seven string fields in its own columns, named with the table name as a prefix, so key,
' reference key and index are not reachable through a row view. Row views and rows read and write
' values through their container's column objects, so the container must be the matching view or
' table.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
Partial Public Class RT_ADRSKRZNAMEAPIDSBERView
Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level columns, each wrapping one string column of the table. They stay Nothing until
    ''' CreateColumns runs. PKEY, REFPKEY and IDX have no counterpart here.
    ''' </summary>
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUE1Column As ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEAPIDSBER_VALUE2Column As ModelColumn(Of String, String)

''' <summary>
''' Builds a view over the whole table with no parent row. Every constructor passes the same view
''' name to the base class.
''' </summary>
Public Sub New(ByVal mt As RT_ADRSKRZNAMEAPIDSBERTable)
    MyBase.New("AKTE_RT_ADRSKRZNAMEAPIDSBER", mt)
End Sub

''' <summary>
''' The four parent-row overloads match the four row types that the table's CreateView tests for: a
''' view row or a table row of AKTE, or a view row or a table row of this same type, which allows
''' nesting under itself.
''' </summary>
Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEAPIDSBER", parentRow, relation)
End Sub

Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEAPIDSBER", parentRow, relation)
End Sub

Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEAPIDSBERRowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEAPIDSBER", parentRow, relation)
End Sub

Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow, ByVal relation As ModelRelation)
    MyBase.New("AKTE_RT_ADRSKRZNAMEAPIDSBER", parentRow, relation)
End Sub

''' <summary>
''' The table is looked up under the same name the table passes to its own base constructor. If the
''' entry found there is of another type, the CType throws InvalidCastException.
''' </summary>
Protected Overrides Sub CreateColumns()
    Dim mt As RT_ADRSKRZNAMEAPIDSBERTable = CType(_tables.Value("RT_ADRSKRZNAMEAPIDSBER"), RT_ADRSKRZNAMEAPIDSBERTable)

    ' The order of the Columns.Add calls below sets the view's column order: VALUE, VALUEFIC,
    ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, VALUE1, VALUE2. Each view column pairs its prefixed
    ' name with the matching column of the table.
    _RT_ADRSKRZNAMEAPIDSBER_VALUEColumn = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUEColumn)
    _RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn)
    _RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn)
    _RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn)
    _RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn)
    _RT_ADRSKRZNAMEAPIDSBER_VALUE1Column = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUE1", mt.VALUE1Column, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUE1Column)
    _RT_ADRSKRZNAMEAPIDSBER_VALUE2Column = New ModelColumn(Of String, String)("RT_ADRSKRZNAMEAPIDSBER_VALUE2", mt.VALUE2Column, Nothing, Nothing)
    Columns.Add(_RT_ADRSKRZNAMEAPIDSBER_VALUE2Column)
End Sub

''' <summary>
''' The column accessors below return the fields filled by CreateColumns, so they return Nothing if
''' read before columns are created.
''' </summary>
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUEColumn
    End Get
End Property
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn
    End Get
End Property
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn
    End Get
End Property
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn
    End Get
End Property
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn
    End Get
End Property
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUE1Column() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUE1Column
    End Get
End Property
Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_VALUE2Column() As ModelColumn(Of String, String)
    Get
        Return _RT_ADRSKRZNAMEAPIDSBER_VALUE2Column
    End Get
End Property
''' <summary>
''' Wraps a table row in a row view bound to this view. The CType fails when the inner row is not
''' this table's row class.
''' </summary>
Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New RT_ADRSKRZNAMEAPIDSBERRowView(Me, CType(innerRow, RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow))
End Function

''' <summary>
''' Reports the row-view class, in line with what NewRow creates.
''' </summary>
Public Overrides ReadOnly Property RowType() As Type
    Get
        Return GetType(RT_ADRSKRZNAMEAPIDSBERRowView)
    End Get
End Property

Partial Public Class RT_ADRSKRZNAMEAPIDSBERRowView
Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' Every row-view accessor casts _container to this view and reads or writes through the view
    ''' column, which forwards to the table column. DisplayName sets the label that data-binding
    ''' tools show, and the label can differ from the property name, as it does here.
    ''' </summary>
    <DisplayName("RT_ADRSKRZNAMEAPIDSBER_DESC")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUE() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEColumn, Value)
        End Set
    End Property
    <DisplayName("VALUEFIC")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUEFIC() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEFICColumn, Value)
        End Set
    End Property
    <DisplayName("VALUEQMODE")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUEQMODE() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEQMODEColumn, Value)
        End Set
    End Property
    <DisplayName("VALUEINFOCONDPARAM")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
    End Property
    ''' <summary>
    ''' This property's display label is the bare table name rather than its field name.
    ''' </summary>
    <DisplayName("RT_ADRSKRZNAMEAPIDSBER")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUEDB() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUEDBColumn, Value)
        End Set
    End Property
    <DisplayName("VALUE1")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUE1() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUE1Column)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUE1Column, Value)
        End Set
    End Property
    <DisplayName("VALUE2")> _
    Public Property RT_ADRSKRZNAMEAPIDSBER_VALUE2() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUE2Column)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERView).RT_ADRSKRZNAMEAPIDSBER_VALUE2Column, Value)
        End Set
    End Property
End Class

''' <summary>
''' Holds the table schema. Its constructors create the column objects, register them and call
''' InitClass, and its factory methods produce rows and views.
''' </summary>
Public Class RT_ADRSKRZNAMEAPIDSBERTable
Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' These columns are read-only fields assigned only in the constructors, so each table instance
    ''' owns its own column objects.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ModelColumn(Of String)
    Public ReadOnly VALUE2Column As ModelColumn(Of String)

    ''' <summary>
    ''' The parameterless constructor is protected and used by Clone. It builds the same schema
    ''' without a parent table.
    ''' </summary>
    Protected Sub New()
    MyBase.New("RT_ADRSKRZNAMEAPIDSBER")

        ' PKEY is flagged as primary key. IDX defaults to 0, and every string column defaults to
        ' Nothing.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        ' AddColumns must come after every field above is assigned, or Nothing would be
        ' registered. Columns are registered before InitClass is called.
        AddColumns()
        InitClass()
    End Sub

''' <summary>
''' Attaches the table to an AKTE parent table. Its column setup repeats the protected constructor,
''' so any schema change must be made in both.
''' </summary>
Public Sub New(ByVal parentTable As AKTEView.AKTETable)
    MyBase.New("RT_ADRSKRZNAMEAPIDSBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        AddColumns()
        InitClass()
End Sub

''' <summary>
''' Creates a new, empty instance through the protected constructor and hands it to InitClone, so
''' the copy gets fresh column objects instead of sharing these.
''' </summary>
Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Return InitClone(New RT_ADRSKRZNAMEAPIDSBERTable)
End Function

''' <summary>
''' The registration order fixes the table's column order: PKEY, REFPKEY, IDX, then the seven value
''' columns.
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
    Columns.Add(VALUE1Column)
    Columns.Add(VALUE2Column)
End Sub

''' <summary>
''' A Nothing parent gives an unfiltered view of the whole table. Each known parent type gets the
''' matching view constructor with the relation, and any other type falls back to the base
''' implementation. For example, an AKTE table row leads to the AKTETable.AKTERow overload.
''' </summary>
Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
    If parentRow Is Nothing Then
        Return New RT_ADRSKRZNAMEAPIDSBERView(Me)
    ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
        Return New RT_ADRSKRZNAMEAPIDSBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
    ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
        Return New RT_ADRSKRZNAMEAPIDSBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
    ElseIf TypeOf parentRow Is RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView Then
        Return New RT_ADRSKRZNAMEAPIDSBERView(DirectCast(parentRow, RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView), parentRelation)
    ElseIf TypeOf parentRow Is RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow Then
        Return New RT_ADRSKRZNAMEAPIDSBERView(DirectCast(parentRow, RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow), parentRelation)
    Else
        Return MyBase.CreateView(parentRelation, parentRow)
    End If
End Function

''' <summary>
''' Copies the row's RowIdentifier into the primary key column, so a new row never starts with an
''' empty key. PKEY is the only column flagged IsPKey.
''' </summary>
Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(PrimaryKeyColumn) = result.RowIdentifier
    Return result
End Function

''' <summary>
''' Every row made here goes through InitRow, so its key is set before the caller sees it.
''' </summary>
Public Overrides Function NewRow() As ModelRowBase
    Return InitRow(New RT_ADRSKRZNAMEAPIDSBERRow(Me))
End Function

Public Overrides ReadOnly Property RowType() As Type
    Get
        Return GetType(RT_ADRSKRZNAMEAPIDSBERRow)
    End Get
End Property

''' <summary>
''' The table reports its kind as the fixed enumeration value EFT.
''' </summary>
Public Overrides ReadOnly Property TableKind() As enumTableKind
    Get
        Return enumTableKind.EFT
    End Get
End Property

''' <summary>
''' Typed row. Each property casts _container to this table and reads or writes through the matching
''' column, so the row must belong to a table of this class.
''' </summary>
Public Class RT_ADRSKRZNAMEAPIDSBERRow
Inherits ObroFen.Data.ModelRow

    Public Sub New(ByVal table As RT_ADRSKRZNAMEAPIDSBERTable)
        MyBase.New(table)
    End Sub

    ''' <summary>
    ''' PKEY is set by InitRow when the row is created. Assigning it again here overwrites that
    ''' value.
    ''' </summary>
    Public Property PKEY() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).PKEYColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).PKEYColumn, Value)
        End Set
    End Property
    Public Property REFPKEY() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).REFPKEYColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).REFPKEYColumn, Value)
        End Set
    End Property
    ''' <summary>
    ''' IDX is the only integer column, and it reads as 0 until set.
    ''' </summary>
    Public Property IDX() As Integer
        Get
            Return Me.Get(Of Integer)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).IDXColumn)
        End Get
        Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).IDXColumn, Value)
        End Set
    End Property
    ''' <summary>
    ''' The setter's parameter is named newValue instead of Value, with no difference in behaviour.
    ''' </summary>
    Public Property VALUE() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEColumn)
        End Get
        Set(ByVal newValue As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEColumn, newValue)
        End Set
    End Property
    Public Property VALUEFIC() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEFICColumn, Value)
        End Set
    End Property
    Public Property VALUEQMODE() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEQMODEColumn, Value)
        End Set
    End Property
    Public Property VALUEINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
    End Property
    Public Property VALUEDB() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUEDBColumn, Value)
        End Set
    End Property
    Public Property VALUE1() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUE1Column)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUE1Column, Value)
        End Set
    End Property
    Public Property VALUE2() As String
        Get
            Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUE2Column)
        End Get
        Set(ByVal Value As String)
            Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEAPIDSBERTable).VALUE2Column, Value)
        End Set
    End Property
End Class
End Class
End Class
End Namespace

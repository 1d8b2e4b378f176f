' Defines a view over a child data table whose rows hold two groups of string fields, ID and
' VALUE, each with FIC, QMODE, INFOCONDPARAM and DB variants. It also nests the table type and a
' typed row type inside the view class. The nested table declares thirteen columns: a PKEY primary
' key, REFPKEY, an integer IDX and the ten data fields. Its rows read and write those columns
' through typed properties. The outer view exposes only the ten data fields, as columns prefixed
' "AZUOSLVGARTBER_", and wraps each table row in an AZUOSLVGARTBERRowView. The table's CreateView
' picks the view constructor that matches the runtime type of the parent row, and InitRow gives
' every new table row its primary key.
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.K070
''' <summary>
''' View bound to the nested table. CreateColumns builds view columns linked to the table's ID and
''' VALUE columns, and NewRow turns each inner table row into a row view that reads and writes
''' through those columns.
''' </summary>
Public Class AZUOSLVGARTBERView
    Inherits ObroFen.Data.Specialized.ModelView


#Region " Constructors"

    ''' <summary>
    ''' Top-level view over a whole table. It has no parent row, so it is the one CreateView returns
    ''' when the parent row is Nothing.
    ''' </summary>
    Public Sub New(mt As AZUOSLVGARTBERTable)
        MyBase.New("K070_AZUOSLVGARTBER", mt)
    End Sub

    ''' <summary>
    ''' Detail view under a parent row view of type K070. Every overload passes the same view name,
    ''' "K070_AZUOSLVGARTBER", so the overloads differ only in the static type of the parent handed
    ''' to the base constructor.
    ''' </summary>
    Public Sub New(parentRow As K070View.K070RowView, relation As ModelRelation)
        MyBase.New("K070_AZUOSLVGARTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Detail view under a raw K070 table row rather than its row view. CreateView tests for the
    ''' row view first and this row type second.
    ''' </summary>
    Public Sub New(parentRow As K070View.K070Table.K070Row, relation As ModelRelation)
        MyBase.New("K070_AZUOSLVGARTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Detail view whose parent is a row view of this same type, allowing these records to nest
    ''' under one another.
    ''' </summary>
    Public Sub New(parentRow As AZUOSLVGARTBERRowView, relation As ModelRelation)
        MyBase.New("K070_AZUOSLVGARTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Detail view whose parent is a raw row of this same table. It is the last typed case
    ''' CreateView tries before falling back to the base implementation.
    ''' </summary>
    Public Sub New(parentRow As AZUOSLVGARTBERTable.AZUOSLVGARTBERRow, relation As ModelRelation)
        MyBase.New("K070_AZUOSLVGARTBER", parentRow, relation)
    End Sub

#End Region ' Constructors


#Region " Columns"

    ''' <summary>
    ''' Looks up the source table under the key "AZUOSLVGARTBER" after casting _tables to
    ''' PeerToPeerDictionary; the cast throws InvalidCastException if _tables holds another
    ''' dictionary type. Each view column is paired with the table column of the same suffix, for
    ''' example the view's "AZUOSLVGARTBER_VALUE" with the table's VALUE column. The order of the
    ''' Columns.Add calls sets the view's column order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim d As AZUOSLVGARTBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("AZUOSLVGARTBER"), AZUOSLVGARTBERTable)
        _AZUOSLVGARTBER_IDColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_ID", d.IDColumn)
        Columns.Add(_AZUOSLVGARTBER_IDColumn)
        _AZUOSLVGARTBER_IDFICColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_IDFIC", d.IDFICColumn)
        Columns.Add(_AZUOSLVGARTBER_IDFICColumn)
        _AZUOSLVGARTBER_IDQMODEColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_IDQMODE", d.IDQMODEColumn)
        Columns.Add(_AZUOSLVGARTBER_IDQMODEColumn)
        _AZUOSLVGARTBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_IDINFOCONDPARAM", d.IDINFOCONDPARAMColumn)
        Columns.Add(_AZUOSLVGARTBER_IDINFOCONDPARAMColumn)
        _AZUOSLVGARTBER_IDDBColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_IDDB", d.IDDBColumn)
        Columns.Add(_AZUOSLVGARTBER_IDDBColumn)
        _AZUOSLVGARTBER_VALUEColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_VALUE", d.VALUEColumn)
        Columns.Add(_AZUOSLVGARTBER_VALUEColumn)
        _AZUOSLVGARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_VALUEFIC", d.VALUEFICColumn)
        Columns.Add(_AZUOSLVGARTBER_VALUEFICColumn)
        _AZUOSLVGARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_VALUEQMODE", d.VALUEQMODEColumn)
        Columns.Add(_AZUOSLVGARTBER_VALUEQMODEColumn)
        _AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn)
        Columns.Add(_AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn)
        _AZUOSLVGARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("AZUOSLVGARTBER_VALUEDB", d.VALUEDBColumn)
        Columns.Add(_AZUOSLVGARTBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Backing fields for the view columns, assigned only in CreateColumns. They stay Nothing until
    ''' it runs, and every row view property reaches its column through the matching public getter.
    ''' </summary>
    Protected _AZUOSLVGARTBER_IDColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_IDColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_IDColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_IDFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_IDFICColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_IDFICColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_IDQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_IDQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_IDQMODEColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_IDDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_IDDBColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_IDDBColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_VALUEColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_VALUEFICColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_VALUEQMODEColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Protected _AZUOSLVGARTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AZUOSLVGARTBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _AZUOSLVGARTBER_VALUEDBColumn
        End Get
    End Property

#End Region ' Columns


#Region " Row Creation"

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view. CType throws InvalidCastException
    ''' if the inner row is not an AZUOSLVGARTBERRow, so only rows of the nested table can be
    ''' wrapped.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New AZUOSLVGARTBERRowView(Me, CType(innerRow, AZUOSLVGARTBERTable.AZUOSLVGARTBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type so base code can tell which class NewRow returns without building
    ''' a row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AZUOSLVGARTBERRowView)
        End Get
    End Property

#End Region ' Row Creation


#Region " Table "

    ''' <summary>
    ''' Table holding the stored columns. Unlike the view, it also carries PKEY, REFPKEY and IDX,
    ''' which the view does not expose.
    ''' </summary>
    Public Class AZUOSLVGARTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        ''' <summary>
        ''' ReadOnly column fields, so each is assigned once in whichever constructor runs and then
        ''' shared by every row of this table through its typed properties.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only integer column; every other column of the table holds strings.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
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


#End Region

#Region "Constructors"

        ''' <summary>
        ''' constructor for a top level table
        ''' </summary>
        Protected Sub New()
            ' Gives the base table the name "AZUOSLVGARTBER" and no parent table. This is the
            ' constructor Clone uses.
            MyBase.New("AZUOSLVGARTBER")
            ' Flags PKEY as the primary key column. It is the only column created with IsPKey set.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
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
            ' AddColumns must run after every column field is assigned; otherwise it would add
            ' Nothing to Columns. InitClass runs last, once the full column set is registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' constructor for detail levels
        ''' </summary>
        ''' <param name="parentTable">parent table</param>
        Public Sub New(parentTable As K070View.K070Table)
            ' Builds the same thirteen columns as the parameterless constructor but attaches the
            ' table to a K070 parent table. The two column lists must be kept identical, or a
            ' detail table and a top-level table would disagree on their columns.
            MyBase.New("AZUOSLVGARTBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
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
            ' Same registration order as the top-level constructor, so column positions match
            ' whichever constructor built the table.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' creates a new instance of the table, using the same names as the original
        ''' one, and sets this instance´s members using the supplied table´s columns 
        ''' attributes.
        ''' </summary>
        ''' <remarks>Inheriting classes should be sure to implement this routine along
        ''' with all other subclasses it defines</remarks>
        ''' <returns>new instance of a ModelTable</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is created with the parameterless constructor, so it starts without a
            ' parent table, and is then passed to InitClone on this instance.
            Return Me.InitClone(New AZUOSLVGARTBERTable())
        End Function

        ''' <summary>
        ''' Registers the columns in declaration order, PKEY first and VALUEDB last. That order is
        ''' the table's column order.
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

#End Region

#Region "Persistence (Views)"

        ''' <summary>
        '''  creates a view instance for this table
        ''' </summary>
        ''' <param name="parentRelation">parent relation</param>
        ''' <param name="parentRow">parent row</param>
        ''' <returns>view instance</returns>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' No parent row means a top-level view bound directly to this table.
            If parentRow Is Nothing Then
                Return New AZUOSLVGARTBERView(Me)
            ElseIf TypeOf parentRow Is K070View.K070RowView Then
                Return New AZUOSLVGARTBERView(CType(parentRow, K070View.K070RowView), parentRelation)
            ElseIf TypeOf parentRow Is K070View.K070Table.K070Row Then
                Return New AZUOSLVGARTBERView(CType(parentRow, K070View.K070Table.K070Row), parentRelation)
            ElseIf TypeOf parentRow Is AZUOSLVGARTBERView.AZUOSLVGARTBERRowView Then
                Return New AZUOSLVGARTBERView(CType(parentRow, AZUOSLVGARTBERView.AZUOSLVGARTBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow Then
                Return New AZUOSLVGARTBERView(CType(parentRow, AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow), parentRelation)
            End If
            ' Reached only when the parent row matches none of the four types above, so base
            ' behaviour applies to any other parent.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' Runs on every row created by NewRow. It writes the row's RowIdentifier into the primary
        ''' key column, so a new row already has a key before the caller sets any field.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' For example, a new row whose RowIdentifier is "X" gets "X" in its primary key
            ' column. The caller does not need to assign PKEY.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region

#Region "Row Creation"

        ''' <summary>
        '''  base row operator
        ''' </summary>
        ''' <returns>a new instance of a AZUOSLVGARTBERRow </returns>
        Public Overrides Function NewRow() As ModelRowBase
            ' Every new row goes through InitRow before it is returned, so rows made here always
            ' start with their primary key filled.
            Return InitRow(New AZUOSLVGARTBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class that NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AZUOSLVGARTBERRow)
            End Get
        End Property

#End Region

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Returns Child for every instance, including tables built with the parameterless,
                ' parentless constructor.
                Return enumTableKind.Child
            End Get
        End Property


#Region "Row Definition"


        ''' <summary>
        ''' Class AZUOSLVGARTBERRow.
        ''' </summary>
        Public Class AZUOSLVGARTBERRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Initializes a new instance of AZUOSLVGARTBERRow.
            ''' </summary>
            ''' <param name="table"></param>
            Public Sub New(table As AZUOSLVGARTBERTable)
                ' The row keeps the table as its container. The properties below cast that
                ' container back to AZUOSLVGARTBERTable to reach the column fields.
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' Gets or sets the PKEY value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' Goes through the table's shared column object rather than a field on the
                    ' row. A row whose container is not an AZUOSLVGARTBERTable makes the CType
                    ' throw InvalidCastException.
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' The write goes through the base Set with the same column object, so reads
                    ' and writes of PKEY use one column.
                    [Set](CType(_container, AZUOSLVGARTBERTable).PKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the REFPKEY value.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    ' REFPKEY is a plain string column. Nothing in this file fills it, unlike
                    ' PKEY, which InitRow sets.
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).REFPKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the IDX value.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    ' The only typed read that returns Integer, matching IDXColumn being a
                    ' ModelColumn(Of Integer).
                    Return [Get](Of Integer)(CType(_container, AZUOSLVGARTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' The value is typed Integer here, matching the column's declared type.
                    [Set](CType(_container, AZUOSLVGARTBERTable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the ID value.
            ''' </summary>
            Public Property ID As String
                Get
                    ' Table-side counterpart of the view's "AZUOSLVGARTBER_ID" column. A row view
                    ' reads this column through the view column that CreateColumns linked to it.
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).IDColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the IDFIC value.
            ''' </summary>
            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).IDFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the IDQMODE value.
            ''' </summary>
            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).IDQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the IDINFOCONDPARAM value.
            ''' </summary>
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the IDDB value.
            ''' </summary>
            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).IDDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the VALUE value.
            ''' </summary>
            Public Property VALUE As String
                Get
                    ' Table-side VALUE column. The view exposes it as "AZUOSLVGARTBER_VALUE",
                    ' shown under the display name "AZUOSLVGARTBER_DESC".
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the VALUEFIC value.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the VALUEQMODE value.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the VALUEINFOCONDPARAM value.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Gets or sets the VALUEDB value.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    ' Table-side VALUEDB column. The view shows it under the display name
                    ' "AZUOSLVGARTBER".
                    Return [Get](Of String)(CType(_container, AZUOSLVGARTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AZUOSLVGARTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region ' Table


#Region " Row View "

    Partial Public Class AZUOSLVGARTBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' The display name drops the "AZUOSLVGARTBER_" prefix, so ID is shown instead of the
        ''' property name.
        ''' </summary>
        <DisplayName("ID")>
        Public Property AZUOSLVGARTBER_ID As String
            Get
                ' Reaches the column through the containing view, so the lookup depends on
                ' CreateColumns having run. The view column, declared as ModelColumn(Of String,
                ' String), is cast to ModelColumn(Of String) for the base Get.
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes through the same view column the getter reads, so the value lands in the
                ' column linked to the table's ID column.
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("IDFIC")>
        Public Property AZUOSLVGARTBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("IDQMODE")>
        Public Property AZUOSLVGARTBER_IDQMODE As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("IDINFOCONDPARAM")>
        Public Property AZUOSLVGARTBER_IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("IDDB")>
        Public Property AZUOSLVGARTBER_IDDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' This display name differs from the property and column name. Code that looks up this
        ''' field by display name has to use "AZUOSLVGARTBER_DESC".
        ''' </summary>
        <DisplayName("AZUOSLVGARTBER_DESC")>
        Public Property AZUOSLVGARTBER_VALUE As String
            Get
                ' Reads the view column linked to the table's VALUE column, under the same cast as
                ' the other row view properties.
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("VALUEFIC")>
        Public Property AZUOSLVGARTBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property AZUOSLVGARTBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property AZUOSLVGARTBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The display name is the bare table name, not the property name AZUOSLVGARTBER_VALUEDB.
        ''' Look it up by "AZUOSLVGARTBER".
        ''' </summary>
        <DisplayName("AZUOSLVGARTBER")>
        Public Property AZUOSLVGARTBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Last of the ten row view properties. Like the others, it writes through the view
                ' column, not the table column directly.
                [Set](CType(CType(_container, AZUOSLVGARTBERView).AZUOSLVGARTBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
    End Class

#End Region ' Row View


End Class
End Namespace

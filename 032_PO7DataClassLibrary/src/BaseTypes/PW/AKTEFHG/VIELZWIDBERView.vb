' Defines a typed data model for VIELZWIDBER records in three layers. VIELZWIDBERTable holds
' thirteen typed columns and creates VIELZWIDBERRow objects. VIELZWIDBERView projects ten of those
' columns under names prefixed with VIELZWIDBER_, and VIELZWIDBERRowView exposes each projected
' column as a property with a DisplayName label. A view is built either directly over a table or
' beneath a parent row plus a relation, and VIELZWIDBERTable.CreateView picks the constructor from
' the parent row's runtime type. Each row view reads and writes through the view's columns into
' the wrapped table row.
Imports PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEView.P5AKTETable
Imports PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEView
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.VIELZWIDBERView.VIELZWIDBERTable
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG
    ''' <summary>
    ''' View named P5AKTE_VIELZWIDBER in every constructor. The ten protected column fields are
    ''' assigned only in CreateColumns, so they and their public properties stay Nothing until that
    ''' method has run.
    ''' </summary>
    Public Class VIELZWIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' CreateColumns wraps one table column of the same suffix in each of these fields. It
        ''' creates no view column for PKEY, REFPKEY or IDX, so those are not reachable through this
        ''' view's own column fields.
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
        ''' Builds an unfiltered view directly over the given table. VIELZWIDBERTable.CreateView
        ''' uses this overload when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As VIELZWIDBERTable)
            MyBase.New("P5AKTE_VIELZWIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view under a P5AKTE row view. The relation passed in ties this view to
        ''' that parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but takes a raw P5AKTERow, so a caller holding the table
        ''' row does not have to wrap it first.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a parent of this same entity, which lets one VIELZWIDBER view be nested under a
        ''' VIELZWIDBER row view through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the previous overload, for a parent VIELZWIDBERRow that has not
        ''' been wrapped in a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the view columns from the table registered under the key VIELZWIDBER. The CType
        ''' throws InvalidCastException if that entry is some other table type. Each ModelColumn(Of
        ''' String, String) pairs a view name with a table column and passes Nothing for its last
        ''' two arguments.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup key VIELZWIDBER is the same name the table constructors pass to their
            ' base, so renaming the table would break this lookup.
            Dim mt As VIELZWIDBERTable = CType(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)
            ' Add order sets the order of the view's own columns: the five ID columns first, then
            ' the five VALUE columns.
            _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", mt.IDColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_IDColumn)
            _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", mt.IDFICColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_IDFICColumn)
            _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", mt.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_IDQMODEColumn)
            _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
            _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", mt.IDDBColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_IDDBColumn)
            _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_VALUEColumn)
            _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_VALUEFICColumn)
            _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
            _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
            _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VIELZWIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors for the view columns. VIELZWIDBERRowView goes through these to reach
        ''' its data, so any row-view property used before CreateColumns has run sees a Nothing
        ''' column.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each underlying table row in a VIELZWIDBERRowView bound to this view. An innerRow
        ''' that is not a VIELZWIDBERRow makes the CType throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which matches the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Base-kind table named VIELZWIDBER with thirteen columns. PKEY is flagged as the primary
        ''' key, and REFPKEY and IDX sit beside the ten data columns that the view projects.
        ''' </summary>
        Public Class VIELZWIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The columns are ReadOnly fields, so Visual Basic allows them to be assigned only in
            ''' a constructor. That is why both constructors repeat the same thirteen assignments. A
            ''' new column must be added to both constructors and to AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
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

            ''' <summary>
            ''' Parentless constructor. It is Protected, so outside code must use the parent-table
            ''' overload, while Clone uses this one internally.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VIELZWIDBER")

                ' PKEY is the only column flagged with IsPKey, and InitRow fills the primary key
                ' column of each new row.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and the only one given 0 rather than Nothing as
                ' its second argument.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must come after the field assignments, since each field is Nothing
                ' before its assignment and Nothing would be added. InitClass is called last, once
                ' all columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table sits under a P5AKTETable parent. Apart from passing
            ''' parentTable to the base, it builds the columns exactly as the parentless constructor
            ''' does.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("VIELZWIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies the table definition rather than its data. The clone gets fresh columns from
            ''' the parentless constructor plus this table's expressions and extended properties.
            ''' This method carries over neither rows nor the parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim ta As New VIELZWIDBERTable()

                Expressions.CopyTo(ta.Expressions)
                ExtendedProperties.CopyTo(ta.ExtendedProperties)

                Return ta
            End Function

            ''' <summary>
            ''' Registers all thirteen columns in a fixed order with PKEY first. Both constructors
            ''' call this once, after assigning every field.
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
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a view
            ''' over this whole table. Each of the four known row types gives a child view bound
            ''' through parentRelation, and any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VIELZWIDBERView(Me)
                End If

                ' Each CType runs only after its TypeOf test has matched, so the casts here cannot
                ' fail. The first test that matches decides which view is built.
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If

                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If

                ' A VIELZWIDBER row as parent yields a view of this same table nested beneath it.
                If TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
                    Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
                    Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
                End If

                ' Reached only for a parent row that is not Nothing and matches none of the four
                ' known types.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Sets the primary key column to the row's RowIdentifier, so a new row has a key
            ''' before any caller touches PKEY. A later assignment to PKEY overwrites this value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed VIELZWIDBERRow and passes it through InitRow, so a row from this
            ''' method always returns with its primary key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VIELZWIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as TableKind_BASE for code that branches on the kind of table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.TableKind_BASE
                End Get
            End Property

            ''' <summary>
            ''' Typed row for VIELZWIDBERTable. Each property casts _container to VIELZWIDBERTable
            ''' to find its column, then calls the base Get or Set. A row whose container is some
            ''' other table type therefore throws InvalidCastException on any property access.
            ''' </summary>
            Public Class VIELZWIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VIELZWIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the value InitRow copied from RowIdentifier unless a caller has replaced
                ''' it.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored and returned as given. Nothing in this class fills or checks it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property of the row. All other properties are String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VIELZWIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, VIELZWIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads the raw table column directly. VIELZWIDBERRowView reaches the same value
                ''' through the view column VIELZWIDBER_VALUE.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, VIELZWIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VIELZWIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class VIELZWIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row-view property reads and writes through a column that
            ''' VIELZWIDBERView.CreateColumns created over the matching VIELZWIDBERTable column.
            ''' DisplayName supplies the label that System.ComponentModel-aware UI shows in place of
            ''' the property name.
            ''' </summary>
            <DisplayName("ID")>
            Public Property VIELZWIDBER_ID() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The label drops the VIELZWIDBER_ prefix, like most labels in this class.
            ''' </summary>
            <DisplayName("IDFIC")>
            Public Property VIELZWIDBER_IDFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, Value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property VIELZWIDBER_IDQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property VIELZWIDBER_IDINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property VIELZWIDBER_IDDB() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled VIELZWIDBER_DESC rather than after its column, so bound UI shows that text
            ''' for the VALUE column.
            ''' </summary>
            <DisplayName("VIELZWIDBER_DESC")>
            Public Property VIELZWIDBER_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Reads through the view column created from VALUEFICColumn, so it sees the same value
            ''' as the table row's VALUEFIC property.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property VIELZWIDBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property VIELZWIDBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Like the other properties, it fails on the CType if this row view's container is not
            ''' a VIELZWIDBERView.
            ''' </summary>
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property VIELZWIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled VIELZWIDBER rather than VALUEDB. Changing the label alters only what bound
            ''' UI displays, not the stored column.
            ''' </summary>
            <DisplayName("VIELZWIDBER")>
            Public Property VIELZWIDBER_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace

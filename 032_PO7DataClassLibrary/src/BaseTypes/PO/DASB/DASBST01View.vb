' Defines a model view named DASB_DASBST01 that exposes columns of the DASBST01 table together
' with columns of the WIDGETID table as one column set. Each constructor hands the view name and
' either the DASBST01 table or a parent row plus relation to the ModelView base. CreateColumns
' later takes both tables from the inherited _tables lookup, wraps each source column in a
' ModelColumn, adds it to Columns and keeps it in a protected field that a read-only property
' returns. AddLoadedHandler registers load handling for both tables, and NewRow together with
' RowType makes each row of the view a DASBST01RowView.
Imports PO7DataClassLibrary.BaseTypes.PO.DASB.DASBST01View.DASBST01Table
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PO.DASB

    Partial Public Class DASBST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
        ''' <summary>
        ''' Builds the view directly over a DASBST01 table; every constructor passes the same view
        ''' name DASB_DASBST01, so the name does not depend on how the view is sourced.
        ''' </summary>
        Public Sub New(ByVal mt As DASBST01Table)
            MyBase.New("DASB_DASBST01", mt)
        End Sub

        ''' <summary>
        ''' Scopes the view to the rows reached from a DASB parent through the given relation; the
        ''' parent may be given as a row view here or as a raw table row in the next constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As DASBView.DASBRowView, ByVal relation As ModelRelation)
            MyBase.New("DASB_DASBST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DASBView.DASBTable.DASBRow, ByVal relation As ModelRelation)
            MyBase.New("DASB_DASBST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A DASBST01 parent, as a row view here or as a raw table row below, lets the relation
        ''' lead from this table back into rows of the same table.
        ''' </summary>
        Public Sub New(ByVal parentRow As DASBST01RowView, ByVal relation As ModelRelation)
            MyBase.New("DASB_DASBST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DASBST01Table.DASBST01Row, ByVal relation As ModelRelation)
            MyBase.New("DASB_DASBST01", parentRow, relation)
        End Sub
#End Region

#Region "Columns creation"
        ''' <summary>
        ''' Called through an override, so every column field and property below holds Nothing until
        ''' this has run. Both tables must be present in _tables under the keys DASBST01 and
        ''' WIDGETID, and DirectCast throws InvalidCastException if a stored object has another
        ''' type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mainTable As DASBST01Table = DirectCast(Me._tables.Value("DASBST01"), DASBST01Table)
            Dim widgetTable As WIDGETIDView.WIDGETIDTable = DirectCast(Me._tables.Value("WIDGETID"), WIDGETIDView.WIDGETIDTable)

            ' Each view column is named with its source table as prefix, so DASBST01_ and
            ' WIDGETID_ columns stay distinct within Columns. The third constructor argument is
            ' Nothing throughout, while the fourth is 0 for the Integer columns and Nothing for
            ' the String ones. Columns are added one after another in the order written here.
            Me._DASBST01_WIDGETCAPTIONColumn = New ModelColumn(Of String, String)("DASBST01_WIDGETCAPTION", mainTable.WIDGETCAPTIONColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._DASBST01_WIDGETCAPTIONColumn)
            ' WIDGETCOL, WIDGETCOLSPAN and, further down, WIDGETROW and WIDGETROWSPAN are the only
            ' Integer columns; every other column, including all of the WIDGETID ones, is typed as
            ' String.
            Me._DASBST01_WIDGETCOLColumn = New ModelColumn(Of Integer, Integer)("DASBST01_WIDGETCOL", mainTable.WIDGETCOLColumn, Nothing, 0)
            MyBase.Columns.Add(Me._DASBST01_WIDGETCOLColumn)
            Me._DASBST01_WIDGETCOLSPANColumn = New ModelColumn(Of Integer, Integer)("DASBST01_WIDGETCOLSPAN", mainTable.WIDGETCOLSPANColumn, Nothing, 0)
            MyBase.Columns.Add(Me._DASBST01_WIDGETCOLSPANColumn)
            Me._DASBST01_WIDGETCONFIGColumn = New ModelColumn(Of String, String)("DASBST01_WIDGETCONFIG", mainTable.WIDGETCONFIGColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._DASBST01_WIDGETCONFIGColumn)
            Me._DASBST01_WIDGETQERYColumn = New ModelColumn(Of String, String)("DASBST01_WIDGETQERY", mainTable.WIDGETQERYColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._DASBST01_WIDGETQERYColumn)
            Me._DASBST01_WIDGETQERYCNTXColumn = New ModelColumn(Of String, String)("DASBST01_WIDGETQERYCNTX", mainTable.WIDGETQERYCNTXColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._DASBST01_WIDGETQERYCNTXColumn)
            Me._DASBST01_WIDGETROWColumn = New ModelColumn(Of Integer, Integer)("DASBST01_WIDGETROW", mainTable.WIDGETROWColumn, Nothing, 0)
            MyBase.Columns.Add(Me._DASBST01_WIDGETROWColumn)
            Me._DASBST01_WIDGETROWSPANColumn = New ModelColumn(Of Integer, Integer)("DASBST01_WIDGETROWSPAN", mainTable.WIDGETROWSPANColumn, Nothing, 0)
            MyBase.Columns.Add(Me._DASBST01_WIDGETROWSPANColumn)
            Me._DASBST01_WIDGETTYPEColumn = New ModelColumn(Of String, String)("DASBST01_WIDGETTYPE", mainTable.WIDGETTYPEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._DASBST01_WIDGETTYPEColumn)
            ' From here on the source is the WIDGETID table, whose nine value columns are exposed
            ' beside the DASBST01 ones; that table's presence is why AddLoadedHandler registers it
            ' as well.
            Me._WIDGETID_VALUEColumn = New ModelColumn(Of String, String)("WIDGETID_VALUE", widgetTable.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUEColumn)
            Me._WIDGETID_VALUE1Column = New ModelColumn(Of String, String)("WIDGETID_VALUE1", widgetTable.VALUE1Column, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUE1Column)
            Me._WIDGETID_VALUE2Column = New ModelColumn(Of String, String)("WIDGETID_VALUE2", widgetTable.VALUE2Column, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUE2Column)
            Me._WIDGETID_VALUE3Column = New ModelColumn(Of String, String)("WIDGETID_VALUE3", widgetTable.VALUE3Column, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUE3Column)
            Me._WIDGETID_VALUE4Column = New ModelColumn(Of String, String)("WIDGETID_VALUE4", widgetTable.VALUE4Column, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUE4Column)
            Me._WIDGETID_VALUEDBColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEDB", widgetTable.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUEDBColumn)
            Me._WIDGETID_VALUEFICColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEFIC", widgetTable.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUEFICColumn)
            Me._WIDGETID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEINFOCONDPARAM", widgetTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUEINFOCONDPARAMColumn)
            Me._WIDGETID_VALUEQMODEColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEQMODE", widgetTable.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._WIDGETID_VALUEQMODEColumn)
        End Sub
#End Region

#Region " old Specific Columns"
#Region "WIDGETCAPTION"
        ''' <summary>
        ''' Each column follows the same pattern: a protected field assigned only in CreateColumns
        ''' and a read-only property that returns it. Adding a column means adding a field, a
        ''' property and a matching pair of lines in CreateColumns, with the same name string in
        ''' both places.
        ''' </summary>
        Protected _DASBST01_WIDGETCAPTIONColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DASBST01_WIDGETCAPTIONColumn As ModelColumn(Of String, String)
            Get
                Return Me._DASBST01_WIDGETCAPTIONColumn
            End Get
        End Property
#End Region

#Region "WIDGETCOL"
        ''' <summary>
        ''' Integer-typed, so it pairs with the 0 passed as fourth argument when the column is
        ''' built.
        ''' </summary>
        Protected _DASBST01_WIDGETCOLColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property DASBST01_WIDGETCOLColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._DASBST01_WIDGETCOLColumn
            End Get
        End Property

#End Region

#Region "WIDGETCOLSPAN"
        Protected _DASBST01_WIDGETCOLSPANColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property DASBST01_WIDGETCOLSPANColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._DASBST01_WIDGETCOLSPANColumn
            End Get
        End Property

#End Region

#Region "WIDGETCONFIG"
        Protected _DASBST01_WIDGETCONFIGColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DASBST01_WIDGETCONFIGColumn As ModelColumn(Of String, String)
            Get
                Return Me._DASBST01_WIDGETCONFIGColumn
            End Get
        End Property

#End Region

#Region "WIDGETQERY"
        Protected _DASBST01_WIDGETQERYColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DASBST01_WIDGETQERYColumn As ModelColumn(Of String, String)
            Get
                Return Me._DASBST01_WIDGETQERYColumn
            End Get
        End Property

#End Region

#Region "WIDGETQERYCNTX"
        Protected _DASBST01_WIDGETQERYCNTXColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DASBST01_WIDGETQERYCNTXColumn As ModelColumn(Of String, String)
            Get
                Return Me._DASBST01_WIDGETQERYCNTXColumn
            End Get
        End Property

#End Region

#Region "WIDGETROW"
        Protected _DASBST01_WIDGETROWColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property DASBST01_WIDGETROWColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._DASBST01_WIDGETROWColumn
            End Get
        End Property

#End Region

#Region "WIDGETROWSPAN"
        Protected _DASBST01_WIDGETROWSPANColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property DASBST01_WIDGETROWSPANColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._DASBST01_WIDGETROWSPANColumn
            End Get
        End Property

#End Region

#Region "WIDGETTYPE"
        Protected _DASBST01_WIDGETTYPEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DASBST01_WIDGETTYPEColumn As ModelColumn(Of String, String)
            Get
                Return Me._DASBST01_WIDGETTYPEColumn
            End Get
        End Property

#End Region
#End Region

#Region "VIEW COLUMNS"
#Region "VALUE_WIDGETID"
        ''' <summary>
        ''' Fields for the WIDGETID columns use the WIDGETID_ prefix rather than DASBST01_, matching
        ''' the column names given to them in CreateColumns.
        ''' </summary>
        Protected _WIDGETID_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUEColumn
            End Get
        End Property
#End Region

#Region "VALUE1_WIDGETID"
        Protected _WIDGETID_VALUE1Column As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUE1Column
            End Get
        End Property

#End Region

#Region "VALUE2_WIDGETID"
        Protected _WIDGETID_VALUE2Column As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUE2Column
            End Get
        End Property

#End Region

#Region "VALUE3_WIDGETID"
        Protected _WIDGETID_VALUE3Column As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUE3Column
            End Get
        End Property

#End Region

#Region "VALUE4_WIDGETID"
        Protected _WIDGETID_VALUE4Column As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUE4Column
            End Get
        End Property
#End Region

#Region "VALUEDB_WIDGETID"
        Protected _WIDGETID_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "VALUEFIC_WIDGETID"
        Protected _WIDGETID_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUEFICColumn
            End Get
        End Property

#End Region

#Region "VALUEINFOCONDPARAM_WIDGETID"
        Protected _WIDGETID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

#End Region

#Region "VALUEQMODE_WIDGETID"
        ''' <summary>
        ''' Last of the WIDGETID columns and the last column added in CreateColumns.
        ''' </summary>
        Protected _WIDGETID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property WIDGETID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._WIDGETID_VALUEQMODEColumn
            End Get
        End Property

#End Region
#End Region

#Region "Overrides"
        ''' <summary>
        ''' Keeps the base registration for the loadable passed in, then adds one for the WIDGETID
        ''' table, since its columns are part of this view too.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
            MyBase.AddLoadedHandler(loadable)
            ' Uses the shared ModelView.AddLoadedHandler with this view as target; the WIDGETID
            ' entry in Tables must implement ILoadable, or the cast throws InvalidCastException.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Me.Tables.Value("WIDGETID"), ILoadable))
        End Sub

        ''' <summary>
        ''' Wraps each inner row supplied by the base in a DASBST01RowView bound to this view. The
        ''' cast throws InvalidCastException for any row that is not a DASBST01Row, so inner rows
        ''' must come from the DASBST01 table and never from WIDGETID.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New DASBST01RowView(Me, DirectCast(innerRow, DASBST01Table.DASBST01Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates; if one changes, the other has to change with
        ''' it.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DASBST01RowView)
            End Get
        End Property
#End Region
    End Class

End Namespace

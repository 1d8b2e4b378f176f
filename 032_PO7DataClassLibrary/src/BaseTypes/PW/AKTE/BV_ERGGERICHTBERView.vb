' Flattens each row of BV_ERGGERICHTBERTable together with its eight child tables into one view
' row, so the child columns VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB (and, for
' ERGZNRBER, a parallel ID group) appear as 45 string columns of the view. BV_ERGGERICHTBERTable
' builds the parent table, creates the eight child tables with itself as parent, and links each
' one through a relation from its PKEY to the child's REFPKEY. The view's CreateColumns then
' fetches those child tables by name and wraps their columns as view columns, which
' BV_ERGGERICHTBERRowView reads and writes through typed properties. On the table side,
' BV_ERGGERICHTBERRow gives one find-or-create accessor per child plus a code property that keeps
' VALUEDB and VALUE in step and a _DESC property that reads VALUE. Tables, relations and lookups
' are all tied together by name strings, so those strings must agree across every type here.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Collections
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Extensions
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE
    ''' <summary>
    ''' View over BV_ERGGERICHTBERTable rows whose columns come from the eight child tables rather
    ''' than from the parent itself. Only CreateColumns assigns the column fields below. Until it
    ''' has run, each field is Nothing, as reference fields are by default, and so is the public
    ''' property that returns it.
    ''' </summary>
    Public Class BV_ERGGERICHTBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ' Column Attibutes 

        Protected _ERGGERICHTBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The VALUEDB column of each group is the one the table row's code properties (such as
        ''' ERGGERICHT) compare and write. The VALUE column of the same group is what the matching
        ''' _DESC property returns.
        ''' </summary>
        Protected _ERGGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Group wrapping the ERGVERFARTBER child, with the same five-column layout. Keeping that
        ''' pattern is what lets the row view map VALUE to a "_DESC" display name and VALUEDB to the
        ''' bare child name.
        ''' </summary>
        Protected _ERGVERFARTBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGVERFARTBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGVERFARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGVERFARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGVERFARTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Group wrapping the ERGDATEINRBER child, same five-column layout as the groups before it.
        ''' </summary>
        Protected _ERGDATEINRBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGDATEINRBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGDATEINRBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGDATEINRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGDATEINRBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Group wrapping the ERGTXTBER child, same five-column layout.
        ''' </summary>
        Protected _ERGTXTBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGTXTBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGTXTBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGTXTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGTXTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ERGZNRBER is the only child with a second group. These five ID columns come before its
        ''' VALUE group, which is also the order the ERGZNRBER table adds its own columns in.
        ''' </summary>
        Protected _ERGZNRBER_IDColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_IDFICColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_IDQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_IDDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' VALUE group of ERGZNRBER. The row's ERGZNR code property works only on this group, not
        ''' on the ID group above.
        ''' </summary>
        Protected _ERGZNRBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGZNRBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Group wrapping the ERGAKTZEIBER child, same five-column layout.
        ''' </summary>
        Protected _ERGAKTZEIBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGAKTZEIBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGAKTZEIBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGAKTZEIBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Group wrapping the ERGDATVERKBER child, same five-column layout.
        ''' </summary>
        Protected _ERGDATVERKBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGDATVERKBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGDATVERKBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGDATVERKBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGDATVERKBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Group wrapping the ERGDATZUGBER child, the last of the eight. Its VALUEDB field becomes
        ''' the 45th and final view column.
        ''' </summary>
        Protected _ERGDATZUGBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERGDATZUGBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERGDATZUGBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERGDATZUGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERGDATZUGBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view over a whole BV_ERGGERICHTBERTable with no parent row; CreateView uses
        ''' this overload when parentRow is Nothing. All five constructors pass the same view name,
        ''' "P5AKTE_BV_ERGGERICHTBER", so a view has this name whichever path created it. The
        ''' DirectCast to the base ModelTable type picks the base constructor that takes a table.
        ''' </summary>
        Public Sub New(ByVal mt As BV_ERGGERICHTBERTable)
            MyBase.New("P5AKTE_BV_ERGGERICHTBER", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub

        ''' <summary>
        ''' Builds the view as the child side of a relation, starting from a P5AKTE row view. This
        ''' overload and the next three differ only in the parent row type, and CreateView chooses
        ''' among them with TypeOf tests. A new parent type therefore needs both a constructor here
        ''' and a branch in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but for a raw P5AKTERow instead of its view wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a parent that is itself a BV_ERGGERICHTBER row view, so this view can hang
        ''' under a row of its own kind through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ERGGERICHTBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a raw BV_ERGGERICHTBERRow as parent, the table-row counterpart of the
        ''' previous constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Wires every view column to a child-table column in two steps. First it fetches the eight
        ''' child tables from _tables by name; then it builds a ModelColumn(Of String, String) per
        ''' wrapped column and adds it to Columns. The names used as keys here are the same strings
        ''' the child table constructors pass to their base. If the object stored under a key is of
        ''' another type, DirectCast throws InvalidCastException. Renaming a child table therefore
        ''' means changing its constructor string and the key here together.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The key "ERGGERICHTBER" matches the name given in ERGGERICHTBERTable's constructors,
            ' in the first relation of BV_ERGGERICHTBERTable and in the row accessor
            ' ERGGERICHTBER_Row.
            Dim t_ERGGERICHTBER As ERGGERICHTBERTable = DirectCast(_tables("ERGGERICHTBER"), ERGGERICHTBERTable)

            Dim t_ERGVERFARTBER As ERGVERFARTBERTable = DirectCast(_tables("ERGVERFARTBER"), ERGVERFARTBERTable)

            Dim t_ERGDATEINRBER As ERGDATEINRBERTable = DirectCast(_tables("ERGDATEINRBER"), ERGDATEINRBERTable)

            Dim t_ERGTXTBER As ERGTXTBERTable = DirectCast(_tables("ERGTXTBER"), ERGTXTBERTable)

            Dim t_ERGZNRBER As ERGZNRBERTable = DirectCast(_tables("ERGZNRBER"), ERGZNRBERTable)

            Dim t_ERGAKTZEIBER As ERGAKTZEIBERTable = DirectCast(_tables("ERGAKTZEIBER"), ERGAKTZEIBERTable)

            Dim t_ERGDATVERKBER As ERGDATVERKBERTable = DirectCast(_tables("ERGDATVERKBER"), ERGDATVERKBERTable)

            Dim t_ERGDATZUGBER As ERGDATZUGBERTable = DirectCast(_tables("ERGDATZUGBER"), ERGDATZUGBERTable)

            ' Each view column is named from the child table name, an underscore and the child
            ' column name: "ERGGERICHTBER" and "VALUE" give "ERGGERICHTBER_VALUE". The row view
            ' reaches the column through the field, not through this string.
            _ERGGERICHTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUE", t_ERGGERICHTBER.VALUEColumn)
            ' The order of these Columns.Add calls is the column order of the view. The
            ' ERGGERICHTBER group comes first and the ERGDATZUGBER group last, 45 columns in all.
            Columns.Add(_ERGGERICHTBER_VALUEColumn)

            _ERGGERICHTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEFIC", t_ERGGERICHTBER.VALUEFICColumn)
            Columns.Add(_ERGGERICHTBER_VALUEFICColumn)

            _ERGGERICHTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEQMODE", t_ERGGERICHTBER.VALUEQMODEColumn)
            Columns.Add(_ERGGERICHTBER_VALUEQMODEColumn)

            _ERGGERICHTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEINFOCONDPARAM", t_ERGGERICHTBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGGERICHTBER_VALUEINFOCONDPARAMColumn)

            _ERGGERICHTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEDB", t_ERGGERICHTBER.VALUEDBColumn)
            Columns.Add(_ERGGERICHTBER_VALUEDBColumn)

            ' ERGVERFARTBER group, with source columns taken from t_ERGVERFARTBER. When this group
            ' is done, the view holds 10 columns.
            _ERGVERFARTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUE", t_ERGVERFARTBER.VALUEColumn)
            Columns.Add(_ERGVERFARTBER_VALUEColumn)

            _ERGVERFARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEFIC", t_ERGVERFARTBER.VALUEFICColumn)
            Columns.Add(_ERGVERFARTBER_VALUEFICColumn)

            _ERGVERFARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEQMODE", t_ERGVERFARTBER.VALUEQMODEColumn)
            Columns.Add(_ERGVERFARTBER_VALUEQMODEColumn)

            _ERGVERFARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEINFOCONDPARAM", t_ERGVERFARTBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGVERFARTBER_VALUEINFOCONDPARAMColumn)

            _ERGVERFARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEDB", t_ERGVERFARTBER.VALUEDBColumn)
            Columns.Add(_ERGVERFARTBER_VALUEDBColumn)

            ' ERGDATEINRBER group. When it is done, the view holds 15 columns.
            _ERGDATEINRBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUE", t_ERGDATEINRBER.VALUEColumn)
            Columns.Add(_ERGDATEINRBER_VALUEColumn)

            _ERGDATEINRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEFIC", t_ERGDATEINRBER.VALUEFICColumn)
            Columns.Add(_ERGDATEINRBER_VALUEFICColumn)

            _ERGDATEINRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEQMODE", t_ERGDATEINRBER.VALUEQMODEColumn)
            Columns.Add(_ERGDATEINRBER_VALUEQMODEColumn)

            _ERGDATEINRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEINFOCONDPARAM", t_ERGDATEINRBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGDATEINRBER_VALUEINFOCONDPARAMColumn)

            _ERGDATEINRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEDB", t_ERGDATEINRBER.VALUEDBColumn)
            Columns.Add(_ERGDATEINRBER_VALUEDBColumn)

            ' ERGTXTBER group. When it is done, the view holds 20 columns.
            _ERGTXTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUE", t_ERGTXTBER.VALUEColumn)
            Columns.Add(_ERGTXTBER_VALUEColumn)

            _ERGTXTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEFIC", t_ERGTXTBER.VALUEFICColumn)
            Columns.Add(_ERGTXTBER_VALUEFICColumn)

            _ERGTXTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEQMODE", t_ERGTXTBER.VALUEQMODEColumn)
            Columns.Add(_ERGTXTBER_VALUEQMODEColumn)

            _ERGTXTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEINFOCONDPARAM", t_ERGTXTBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGTXTBER_VALUEINFOCONDPARAMColumn)

            _ERGTXTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEDB", t_ERGTXTBER.VALUEDBColumn)
            Columns.Add(_ERGTXTBER_VALUEDBColumn)

            ' For ERGZNRBER the ID group is wrapped first, IDColumn through IDDBColumn, so it sits
            ' ahead of that child's VALUE group in the view just as it does in the child table.
            _ERGZNRBER_IDColumn = New ModelColumn(Of String, String)("ERGZNRBER_ID", t_ERGZNRBER.IDColumn)
            Columns.Add(_ERGZNRBER_IDColumn)

            _ERGZNRBER_IDFICColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDFIC", t_ERGZNRBER.IDFICColumn)
            Columns.Add(_ERGZNRBER_IDFICColumn)

            _ERGZNRBER_IDQMODEColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDQMODE", t_ERGZNRBER.IDQMODEColumn)
            Columns.Add(_ERGZNRBER_IDQMODEColumn)

            _ERGZNRBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDINFOCONDPARAM", t_ERGZNRBER.IDINFOCONDPARAMColumn)
            Columns.Add(_ERGZNRBER_IDINFOCONDPARAMColumn)

            _ERGZNRBER_IDDBColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDDB", t_ERGZNRBER.IDDBColumn)
            Columns.Add(_ERGZNRBER_IDDBColumn)

            ' VALUE group of ERGZNRBER. When these five are added, the view holds 30 columns: four
            ' groups of five before ERGZNRBER plus its ten.
            _ERGZNRBER_VALUEColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUE", t_ERGZNRBER.VALUEColumn)
            Columns.Add(_ERGZNRBER_VALUEColumn)

            _ERGZNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEFIC", t_ERGZNRBER.VALUEFICColumn)
            Columns.Add(_ERGZNRBER_VALUEFICColumn)

            _ERGZNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEQMODE", t_ERGZNRBER.VALUEQMODEColumn)
            Columns.Add(_ERGZNRBER_VALUEQMODEColumn)

            _ERGZNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEINFOCONDPARAM", t_ERGZNRBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGZNRBER_VALUEINFOCONDPARAMColumn)

            _ERGZNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEDB", t_ERGZNRBER.VALUEDBColumn)
            Columns.Add(_ERGZNRBER_VALUEDBColumn)

            ' ERGAKTZEIBER group, columns 31 to 35 of the view.
            _ERGAKTZEIBER_VALUEColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUE", t_ERGAKTZEIBER.VALUEColumn)
            Columns.Add(_ERGAKTZEIBER_VALUEColumn)

            _ERGAKTZEIBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEFIC", t_ERGAKTZEIBER.VALUEFICColumn)
            Columns.Add(_ERGAKTZEIBER_VALUEFICColumn)

            _ERGAKTZEIBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEQMODE", t_ERGAKTZEIBER.VALUEQMODEColumn)
            Columns.Add(_ERGAKTZEIBER_VALUEQMODEColumn)

            _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEINFOCONDPARAM", t_ERGAKTZEIBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGAKTZEIBER_VALUEINFOCONDPARAMColumn)

            _ERGAKTZEIBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEDB", t_ERGAKTZEIBER.VALUEDBColumn)
            Columns.Add(_ERGAKTZEIBER_VALUEDBColumn)

            ' ERGDATVERKBER group, columns 36 to 40 of the view.
            _ERGDATVERKBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUE", t_ERGDATVERKBER.VALUEColumn)
            Columns.Add(_ERGDATVERKBER_VALUEColumn)

            _ERGDATVERKBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEFIC", t_ERGDATVERKBER.VALUEFICColumn)
            Columns.Add(_ERGDATVERKBER_VALUEFICColumn)

            _ERGDATVERKBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEQMODE", t_ERGDATVERKBER.VALUEQMODEColumn)
            Columns.Add(_ERGDATVERKBER_VALUEQMODEColumn)

            _ERGDATVERKBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEINFOCONDPARAM", t_ERGDATVERKBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGDATVERKBER_VALUEINFOCONDPARAMColumn)

            _ERGDATVERKBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEDB", t_ERGDATVERKBER.VALUEDBColumn)
            Columns.Add(_ERGDATVERKBER_VALUEDBColumn)

            ' ERGDATZUGBER group, columns 41 to 45: eight VALUE groups of five plus the one ID
            ' group of five.
            _ERGDATZUGBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUE", t_ERGDATZUGBER.VALUEColumn)
            Columns.Add(_ERGDATZUGBER_VALUEColumn)

            _ERGDATZUGBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEFIC", t_ERGDATZUGBER.VALUEFICColumn)
            Columns.Add(_ERGDATZUGBER_VALUEFICColumn)

            _ERGDATZUGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEQMODE", t_ERGDATZUGBER.VALUEQMODEColumn)
            Columns.Add(_ERGDATZUGBER_VALUEQMODEColumn)

            _ERGDATZUGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEINFOCONDPARAM", t_ERGDATZUGBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGDATZUGBER_VALUEINFOCONDPARAMColumn)

            _ERGDATZUGBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEDB", t_ERGDATZUGBER.VALUEDBColumn)
            Columns.Add(_ERGDATZUGBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the wrapped columns. BV_ERGGERICHTBERRowView goes through them
        ''' on every get and set, so each one returns the field CreateColumns assigned, or Nothing
        ''' if CreateColumns has not run yet.
        ''' </summary>
        Public ReadOnly Property ERGGERICHTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGGERICHTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGGERICHTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGGERICHTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGGERICHTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' VALUEDB column of the ERGGERICHTBER group. The row view shows it under the display name
        ''' "ERGGERICHTBER", while VALUE is shown as "ERGGERICHTBER_DESC".
        ''' </summary>
        Public ReadOnly Property ERGGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGGERICHTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the ERGVERFARTBER group follow the same one-field-per-property pattern.
        ''' </summary>
        Public ReadOnly Property ERGVERFARTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGVERFARTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFARTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGVERFARTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGVERFARTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGVERFARTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFARTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGVERFARTBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATEINRBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATEINRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATEINRBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATEINRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATEINRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATEINRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATEINRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATEINRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATEINRBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATEINRBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGTXTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGTXTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGTXTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGTXTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGTXTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' ID-group accessors exist only for ERGZNRBER, matching the extra ID columns of that child
        ''' table.
        ''' </summary>
        Public ReadOnly Property ERGZNRBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the ERGZNRBER VALUE group, separate from its ID group above.
        ''' </summary>
        Public ReadOnly Property ERGZNRBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNRBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGZNRBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGAKTZEIBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGAKTZEIBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGAKTZEIBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGAKTZEIBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGAKTZEIBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGAKTZEIBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGAKTZEIBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGAKTZEIBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGAKTZEIBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATVERKBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATVERKBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATVERKBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATVERKBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATVERKBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATVERKBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATVERKBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATVERKBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATVERKBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATVERKBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATZUGBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATZUGBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATZUGBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATZUGBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATZUGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATZUGBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGDATZUGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATZUGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last column accessor. It returns the field assigned by the final Columns.Add in
        ''' CreateColumns.
        ''' </summary>
        Public ReadOnly Property ERGDATZUGBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERGDATZUGBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a row of the underlying table in the row view type declared further down.
        ''' DirectCast requires the inner row to be a BV_ERGGERICHTBERRow, which
        ''' BV_ERGGERICHTBERTable.NewRow produces; any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView(Me, DirectCast(innerRow, BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which is the type NewRow creates; the two must change
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Parent table of the view. It holds three columns of its own, IDX, PKEY and REFPKEY. When
        ''' built with a P5AKTE parent table, it also creates the eight child tables and one
        ''' relation to each.
        ''' </summary>
        Public Class BV_ERGGERICHTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Flagged as primary key. InitRow fills it from RowIdentifier on every new row, and
            ''' each relation built in the constructor uses it as the parent side matched against a
            ''' child's REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds only the three own columns and runs
            ''' InitClass. It calls neither CreateChildTables nor CreateRelation, so a table built
            ''' this way has no child tables or relations of its own.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_ERGGERICHTBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor taking the P5AKTE parent table, and the order of its steps matters.
            ''' The own columns must exist before the relations read Columns.Column("PKEY"). The
            ''' child tables must exist before Column(child, "REFPKEY") can resolve them. InitClass
            ''' runs last, once the whole structure is in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_ERGGERICHTBER", parentTable)
                AddColumns()
                ' Must come after AddColumns and before the CreateRelation calls, because every
                ' relation names a child table that this call creates.
                CreateChildTables()
                ' Each relation is named "BV_ERGGERICHTBER_" plus the child name and pairs this
                ' table's PKEY with the child's REFPKEY. The row accessors rely on the same
                ' pairing when they search the REFPKEY index for the parent's PKEY.
                CreateRelation("BV_ERGGERICHTBER_ERGGERICHTBER", Columns.Column("PKEY"), Column("ERGGERICHTBER", "REFPKEY"), True)
                CreateRelation("BV_ERGGERICHTBER_ERGVERFARTBER", Columns.Column("PKEY"), Column("ERGVERFARTBER", "REFPKEY"), True)
                CreateRelation("BV_ERGGERICHTBER_ERGDATEINRBER", Columns.Column("PKEY"), Column("ERGDATEINRBER", "REFPKEY"), True)
                CreateRelation("BV_ERGGERICHTBER_ERGTXTBER", Columns.Column("PKEY"), Column("ERGTXTBER", "REFPKEY"), True)
                CreateRelation("BV_ERGGERICHTBER_ERGZNRBER", Columns.Column("PKEY"), Column("ERGZNRBER", "REFPKEY"), True)
                CreateRelation("BV_ERGGERICHTBER_ERGAKTZEIBER", Columns.Column("PKEY"), Column("ERGAKTZEIBER", "REFPKEY"), True)
                CreateRelation("BV_ERGGERICHTBER_ERGDATVERKBER", Columns.Column("PKEY"), Column("ERGDATVERKBER", "REFPKEY"), True)
                ' The eighth and last relation, one per child created in CreateChildTables; a new
                ' child table needs its own relation line here.
                CreateRelation("BV_ERGGERICHTBER_ERGDATZUGBER", Columns.Column("PKEY"), Column("ERGDATZUGBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new, empty table made by the parameterless constructor and copies
            ''' Expressions and ExtendedProperties into it. This code copies no rows. Because that
            ''' constructor skips CreateChildTables, the clone has no child tables or relations.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_ERGGERICHTBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Adds IDX, PKEY, REFPKEY in that order, whereas the child tables add PKEY, REFPKEY,
            ''' IDX. Column positions therefore differ between parent and children, and the shown
            ''' code always reaches columns through fields or names, never by position.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Creates the eight child tables, each given this table as parent. The method is
            ''' Overridable, but the relations in the constructor, the lookups in the view's
            ''' CreateColumns and the row accessors all expect exactly these eight table names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim t_ERGGERICHTBER As ERGGERICHTBERTable = New ERGGERICHTBERTable(Me)
                Dim t_ERGVERFARTBER As ERGVERFARTBERTable = New ERGVERFARTBERTable(Me)
                Dim t_ERGDATEINRBER As ERGDATEINRBERTable = New ERGDATEINRBERTable(Me)
                Dim t_ERGTXTBER As ERGTXTBERTable = New ERGTXTBERTable(Me)
                Dim t_ERGZNRBER As ERGZNRBERTable = New ERGZNRBERTable(Me)
                Dim t_ERGAKTZEIBER As ERGAKTZEIBERTable = New ERGAKTZEIBERTable(Me)
                Dim t_ERGDATVERKBER As ERGDATVERKBERTable = New ERGDATVERKBERTable(Me)
                Dim t_ERGDATZUGBER As ERGDATZUGBERTable = New ERGDATZUGBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow. Nothing gives a view over
            ''' the whole table; each of the four known parent row types maps to its own overload,
            ''' with parentRelation passed through; any other type falls back to the base. Example:
            ''' when parentRow is Nothing the result is New BV_ERGGERICHTBERView(Me), and
            ''' parentRelation is ignored.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_ERGGERICHTBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_ERGGERICHTBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_ERGGERICHTBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView Then
                    Return New BV_ERGGERICHTBERView(CType(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow Then
                    Return New BV_ERGGERICHTBERView(CType(parentRow, BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow), parentRelation)
                Else
                    ' Fallback for any other row type; what happens there is decided by
                    ' ModelTable.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the table's primary key column on a fresh row to its RowIdentifier, so every
            ''' row built by NewRow has a key before it is added anywhere.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Passes every row it builds through InitRow, so rows obtained here already have their
            ''' key filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_ERGGERICHTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_ERGGERICHTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Plain for this table, whereas the eight child tables report Child. What the
            ''' base does with the kind is up to ModelTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Plain
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the parent table. Besides its three own fields, it offers three members
            ''' per child table. A &lt;child&gt;_Row accessor finds or creates the linked child row.
            ''' A code property reads and writes that row's VALUEDB, and VALUE with it. A _DESC
            ''' property reads VALUE.
            ''' </summary>
            Public Class BV_ERGGERICHTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_ERGGERICHTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Typed accessor for IDX. Every property of this row casts _container to
                ''' BV_ERGGERICHTBERTable to reach its column field, so the row must belong to that
                ''' table type or the cast throws.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, BV_ERGGERICHTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, BV_ERGGERICHTBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PKEY is the key the child rows point back to. The accessors below search REFPKEY
                ''' for the current PKEY. After a change, children still holding the old value are
                ''' not matched, and the next access creates a fresh child.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds or creates the ERGGERICHTBER child linked to this row. It takes the child
                ''' table by name, looks up the REFPKEY index under this row's PKEY and returns the
                ''' first match. With no match, it creates a row, gives it a new GUID key, points
                ''' its REFPKEY at this PKEY and adds it to the table. Reading this property is
                ''' therefore not free of side effects: the first read on a row without a child adds
                ''' one.
                ''' </summary>
                Public ReadOnly Property ERGGERICHTBER_Row As ERGGERICHTBERTable.ERGGERICHTBERRow
                    Get
                        Dim table As ERGGERICHTBERTable = DirectCast(GetSafeChildTableProperties("ERGGERICHTBER"), ERGGERICHTBERTable)
                        ' The index is built over the single column REFPKEY, and Rows(PKEY) gives
                        ' the rows it holds under this row's key. Example: for PKEY "k1" and one
                        ' child with REFPKEY "k1", Count is 1 and that child is returned.
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGGERICHTBERTable.ERGGERICHTBERRow

                        ' With two or more matches, only itemrows(0) is used. The others are
                        ' neither returned nor removed here.
                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGGERICHTBERTable.ERGGERICHTBERRow)
                        Else
                            ' NewRow passes the row through InitRow, which first fills PKEY from
                            ' RowIdentifier; the next line overwrites that key.
                            row = DirectCast(table.NewRow(), ERGGERICHTBERTable.ERGGERICHTBERRow)

                            ' Format "N" yields 32 hexadecimal digits without hyphens, whereas the
                            ' default "D" format has 36 characters, four of them hyphens.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            ' The link is set before AddRow, so the row joins the table already
                            ' carrying this parent's key.
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property for the ERGGERICHTBER child. The getter returns VALUEDB of the
                ''' linked row, creating that row first if it does not exist.
                ''' </summary>
                Public Property ERGGERICHT As String
                    Get
                        Return ERGGERICHTBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates ERGGERICHTBER_Row only once. The comparison and both
                        ' writes therefore act on the same child row, and the setter creates at
                        ' most one child.
                        With ERGGERICHTBER_Row
                            ' Writes only when CommonFunctions.Compare.String reports a
                            ' difference, so assigning the current value again leaves both columns
                            ' untouched. Example: with VALUEDB "A", assigning "B" makes VALUEDB
                            ' and VALUE both "B"; assigning "B" a second time writes nothing.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same string as VALUEDB, so any text held in
                                ' VALUE is replaced by the code whenever the code changes.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the linked child, creating the child if needed. After a change
                ''' through ERGGERICHT it equals the new code, until something writes VALUE on its
                ''' own.
                ''' </summary>
                Public ReadOnly Property ERGGERICHT_DESC As String
                    Get
                        Return ERGGERICHTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGVERFARTBER child. It uses the same REFPKEY
                ''' index lookup under this row's PKEY and the same creation steps: NewRow, GUID
                ''' key, REFPKEY set to this PKEY, then AddRow.
                ''' </summary>
                Public ReadOnly Property ERGVERFARTBER_Row As ERGVERFARTBERTable.ERGVERFARTBERRow
                    Get
                        Dim table As ERGVERFARTBERTable = DirectCast(GetSafeChildTableProperties("ERGVERFARTBER"), ERGVERFARTBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGVERFARTBERTable.ERGVERFARTBERRow

                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGVERFARTBERTable.ERGVERFARTBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGVERFARTBERTable.ERGVERFARTBERRow)

                            ' The child's own key is a fresh GUID, independent of the parent. Only
                            ' REFPKEY ties it to this row.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGVERFARTBER child's VALUEDB. The getter may add a child
                ''' row when none is linked yet.
                ''' </summary>
                Public Property ERGVERFART As String
                    Get
                        Return ERGVERFARTBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGVERFARTBER_Row
                            ' Skips both writes when the comparison reports the value unchanged,
                            ' so repeated identical assignments leave the child row as it is.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the ERGVERFARTBER child, which the code setter keeps equal to
                ''' VALUEDB on each change.
                ''' </summary>
                Public ReadOnly Property ERGVERFART_DESC As String
                    Get
                        Return ERGVERFARTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGDATEINRBER child. The lookup key is this
                ''' row's PKEY, and a new child gets a GUID key and REFPKEY = PKEY before it is
                ''' added.
                ''' </summary>
                Public ReadOnly Property ERGDATEINRBER_Row As ERGDATEINRBERTable.ERGDATEINRBERRow
                    Get
                        Dim table As ERGDATEINRBERTable = DirectCast(GetSafeChildTableProperties("ERGDATEINRBER"), ERGDATEINRBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGDATEINRBERTable.ERGDATEINRBERRow

                        ' Count 0 means no child is linked yet, so the else branch creates one;
                        ' any positive count returns the first match.
                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGDATEINRBERTable.ERGDATEINRBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGDATEINRBERTable.ERGDATEINRBERRow)

                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGDATEINRBER child's VALUEDB, with the same
                ''' compare-then-write-both setter as ERGGERICHT.
                ''' </summary>
                Public Property ERGDATEINR As String
                    Get
                        Return ERGDATEINRBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGDATEINRBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the ERGDATEINRBER child. It adds a child row if
                ''' none is linked.
                ''' </summary>
                Public ReadOnly Property ERGDATEINR_DESC As String
                    Get
                        Return ERGDATEINRBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGTXTBER child, using the same lookup and
                ''' creation steps as the accessors above.
                ''' </summary>
                Public ReadOnly Property ERGTXTBER_Row As ERGTXTBERTable.ERGTXTBERRow
                    Get
                        Dim table As ERGTXTBERTable = DirectCast(GetSafeChildTableProperties("ERGTXTBER"), ERGTXTBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGTXTBERTable.ERGTXTBERRow

                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGTXTBERTable.ERGTXTBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGTXTBERTable.ERGTXTBERRow)

                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            ' AddRow comes last, after both key columns are filled, so the row
                            ' never enters the table without its link.
                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGTXTBER child's VALUEDB. A read may create the child,
                ''' and a write changes VALUEDB and VALUE only when the value differs.
                ''' </summary>
                Public Property ERGTXT As String
                    Get
                        Return ERGTXTBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGTXTBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the ERGTXTBER child.
                ''' </summary>
                Public ReadOnly Property ERGTXT_DESC As String
                    Get
                        Return ERGTXTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGZNRBER child, whose table also has an ID
                ''' column group. This accessor only links the row; it leaves ID columns alone.
                ''' </summary>
                Public ReadOnly Property ERGZNRBER_Row As ERGZNRBERTable.ERGZNRBERRow
                    Get
                        Dim table As ERGZNRBERTable = DirectCast(GetSafeChildTableProperties("ERGZNRBER"), ERGZNRBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGZNRBERTable.ERGZNRBERRow

                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGZNRBERTable.ERGZNRBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGZNRBERTable.ERGZNRBERRow)

                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGZNRBER child's VALUEDB. It reads and writes only the
                ''' VALUE group; the ID columns are reached through the child row itself or the view
                ''' columns.
                ''' </summary>
                Public Property ERGZNR As String
                    Get
                        Return ERGZNRBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGZNRBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' As in the other setters, VALUE takes the new code. IDDB and ID
                                ' of this child are not touched here.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the ERGZNRBER child.
                ''' </summary>
                Public ReadOnly Property ERGZNR_DESC As String
                    Get
                        Return ERGZNRBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGAKTZEIBER child, using the same REFPKEY index
                ''' lookup and GUID-keyed creation.
                ''' </summary>
                Public ReadOnly Property ERGAKTZEIBER_Row As ERGAKTZEIBERTable.ERGAKTZEIBERRow
                    Get
                        Dim table As ERGAKTZEIBERTable = DirectCast(GetSafeChildTableProperties("ERGAKTZEIBER"), ERGAKTZEIBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGAKTZEIBERTable.ERGAKTZEIBERRow

                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGAKTZEIBERTable.ERGAKTZEIBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGAKTZEIBERTable.ERGAKTZEIBERRow)

                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGAKTZEIBER child's VALUEDB, with the
                ''' compare-then-write-both setter.
                ''' </summary>
                Public Property ERGAKTZEI As String
                    Get
                        Return ERGAKTZEIBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGAKTZEIBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the ERGAKTZEIBER child.
                ''' </summary>
                Public ReadOnly Property ERGAKTZEI_DESC As String
                    Get
                        Return ERGAKTZEIBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGDATVERKBER child. A read on a row with no
                ''' linked child adds one.
                ''' </summary>
                Public ReadOnly Property ERGDATVERKBER_Row As ERGDATVERKBERTable.ERGDATVERKBERRow
                    Get
                        Dim table As ERGDATVERKBERTable = DirectCast(GetSafeChildTableProperties("ERGDATVERKBER"), ERGDATVERKBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGDATVERKBERTable.ERGDATVERKBERRow

                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGDATVERKBERTable.ERGDATVERKBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGDATVERKBERTable.ERGDATVERKBERRow)

                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGDATVERKBER child's VALUEDB. Example: with VALUEDB
                ''' Nothing, assigning "X" writes "X" to VALUEDB and VALUE, provided Compare.String
                ''' reports the two as different.
                ''' </summary>
                Public Property ERGDATVERK As String
                    Get
                        Return ERGDATVERKBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGDATVERKBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the ERGDATVERKBER child.
                ''' </summary>
                Public ReadOnly Property ERGDATVERK_DESC As String
                    Get
                        Return ERGDATVERKBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ERGDATZUGBER child, the last of the eight, with
                ''' the same lookup and creation steps.
                ''' </summary>
                Public ReadOnly Property ERGDATZUGBER_Row As ERGDATZUGBERTable.ERGDATZUGBERRow
                    Get
                        Dim table As ERGDATZUGBERTable = DirectCast(GetSafeChildTableProperties("ERGDATZUGBER"), ERGDATZUGBERTable)
                        Dim itemrows As ModelRowCollection = table.IndexContainer _
                            .GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As ERGDATZUGBERTable.ERGDATZUGBERRow

                        If itemrows.Count <> 0 Then
                            row = DirectCast(itemrows(0), ERGDATZUGBERTable.ERGDATZUGBERRow)
                        Else
                            row = DirectCast(table.NewRow(), ERGDATZUGBERTable.ERGDATZUGBERRow)

                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY

                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code property over the ERGDATZUGBER child's VALUEDB, with the same
                ''' compare-then-write-both setter.
                ''' </summary>
                Public Property ERGDATZUG As String
                    Get
                        Return ERGDATZUGBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ERGDATZUGBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the ERGDATZUGBER child. Like every _DESC property
                ''' here, it creates the child row when none is linked yet.
                ''' </summary>
                Public ReadOnly Property ERGDATZUG_DESC As String
                    Get
                        Return ERGDATZUGBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGGERICHTBER rows. Each row links back to a BV_ERGGERICHTBER row through
        ''' REFPKEY, and the parent's accessor treats the first linked row as the only one it reads
        ''' or writes.
        ''' </summary>
        Public Class ERGGERICHTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key. InitRow fills it from RowIdentifier, and BV_ERGGERICHTBERRow replaces
            ''' it with a 32-digit GUID string for the rows it creates.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            ''' <summary>
            ''' Holds the parent's PKEY. Both the parent's relation and its index lookup match on
            ''' this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' VALUE and VALUEDB are the pair the parent's code property sets together on each
            ''' change. The three columns between them are reached here only through the typed row
            ''' properties and the view columns.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds the table without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERGGERICHTBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_ERGGERICHTBERTable.CreateChildTables. The name "ERGGERICHTBER" passed
            ''' here is the key that the parent's relation, the view's CreateColumns and the row
            ''' accessor use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGGERICHTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies only Expressions and ExtendedProperties into a parentless table made by the
            ''' parameterless constructor; no rows are copied here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGGERICHTBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Adds the key columns PKEY, REFPKEY, IDX first, then the five value columns in the
            ''' order the view's ERGGERICHTBER group wraps them.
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
            ''' Gives each new row its RowIdentifier as primary key, which the parent accessor then
            ''' overwrites with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGGERICHTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGGERICHTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Child, unlike the Plain parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to ERGGERICHTBERTable to reach its column
            ''' field, so the row must belong to that table type.
            ''' </summary>
            Public Class ERGGERICHTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGGERICHTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGGERICHTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGGERICHTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column the parent's ERGGERICHT setter compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGVERFARTBER rows, laid out exactly like ERGGERICHTBERTable: three key
        ''' columns and five value columns.
        ''' </summary>
        Public Class ERGVERFARTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGVERFARTBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGVERFARTBER" must match the key in the view's CreateColumns, the
            ''' relation name suffix and the row accessor's lookup.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGVERFARTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a parentless, empty copy carrying only Expressions and ExtendedProperties.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGVERFARTBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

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
            ''' Fills the primary key from RowIdentifier; rows created by the parent accessor later
            ''' get a GUID key instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGVERFARTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGVERFARTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGVERFARTBER; all properties cast _container to ERGVERFARTBERTable.
            ''' </summary>
            Public Class ERGVERFARTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGVERFARTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGVERFARTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGVERFARTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's ERGVERFART property reads this column and writes it together with
                ''' VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGDATEINRBER rows, with the same eight-column layout as the other
        ''' single-group children.
        ''' </summary>
        Public Class ERGDATEINRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGDATEINRBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGDATEINRBER" passed here must agree with every lookup by name in the
            ''' parent table, the view and the row accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGDATEINRBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGDATEINRBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Column order PKEY, REFPKEY, IDX, then the value group, as in the other children.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGDATEINRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGDATEINRBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGDATEINRBER; its properties cast _container to ERGDATEINRBERTable.
            ''' </summary>
            Public Class ERGDATEINRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGDATEINRBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGDATEINRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGDATEINRBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent's ERGDATEINR setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGTXTBER rows, laid out like the other single-group children.
        ''' </summary>
        Public Class ERGTXTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGTXTBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGTXTBER" is the key used by the relation, the view's CreateColumns and
            ''' the row accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGTXTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGTXTBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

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
            ''' Fills the primary key from RowIdentifier on every new row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGTXTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGTXTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGTXTBER; its properties cast _container to ERGTXTBERTable.
            ''' </summary>
            Public Class ERGTXTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGTXTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGTXTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGTXTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent's ERGTXT setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGTXTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGZNRBER rows. It is the only child with two five-column groups, ID and
        ''' VALUE, giving 13 columns with the keys.
        ''' </summary>
        Public Class ERGZNRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' ID group. The view wraps these five as ERGZNRBER_ID through ERGZNRBER_IDDB, but the
            ''' parent row's ERGZNR property does not use them.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")

            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")

            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")

            ''' <summary>
            ''' VALUE group, the one the parent's ERGZNR and ERGZNR_DESC properties work on.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGZNRBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGZNRBER" is the key used by the relation, the view's CreateColumns and
            ''' the row accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGZNRBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGZNRBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Adds 13 columns: the three keys, the ID group, then the VALUE group. The view wraps
            ''' the two groups in the same order.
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
            ''' Fills the primary key from RowIdentifier; rows created by the parent accessor get a
            ''' GUID key afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGZNRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGZNRBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGZNRBER; its properties cast _container to ERGZNRBERTable.
            ''' </summary>
            Public Class ERGZNRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGZNRBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGZNRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGZNRBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDDB is not touched by the parent's ERGZNR setter, which writes only VALUEDB and
                ''' VALUE.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent's ERGZNR setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGZNRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGAKTZEIBER rows, laid out like the other single-group children.
        ''' </summary>
        Public Class ERGAKTZEIBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGAKTZEIBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGAKTZEIBER" is the key used by the relation, the view and the row
            ''' accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGAKTZEIBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGAKTZEIBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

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
            ''' Fills the primary key from RowIdentifier on every new row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGAKTZEIBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGAKTZEIBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGAKTZEIBER; its properties cast _container to ERGAKTZEIBERTable.
            ''' </summary>
            Public Class ERGAKTZEIBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGAKTZEIBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGAKTZEIBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGAKTZEIBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent's ERGAKTZEI setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGDATVERKBER rows, laid out like the other single-group children.
        ''' </summary>
        Public Class ERGDATVERKBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGDATVERKBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGDATVERKBER" is the key used by the relation, the view and the row
            ''' accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGDATVERKBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGDATVERKBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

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
            ''' Fills the primary key from RowIdentifier on every new row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGDATVERKBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGDATVERKBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGDATVERKBER; its properties cast _container to ERGDATVERKBERTable.
            ''' </summary>
            Public Class ERGDATVERKBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGDATVERKBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGDATVERKBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGDATVERKBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent's ERGDATVERK setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table of ERGDATZUGBER rows, the last of the eight, laid out like the other
        ''' single-group children.
        ''' </summary>
        Public Class ERGDATZUGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ERGDATZUGBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGDATZUGBER" is the key used by the last relation, the view and the row
            ''' accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
                MyBase.New("ERGDATZUGBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ERGDATZUGBERTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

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
            ''' Fills the primary key from RowIdentifier on every new row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGDATZUGBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERGDATZUGBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGDATZUGBER; its properties cast _container to ERGDATZUGBERTable.
            ''' </summary>
            Public Class ERGDATZUGBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERGDATZUGBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ERGDATZUGBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ERGDATZUGBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent's ERGDATZUG setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        Partial Public Class BV_ERGGERICHTBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display name shows VALUE as "ERGGERICHTBER_DESC", in line with the table row's
            ''' ERGGERICHT_DESC, which also returns VALUE. Get and Set go through the view's column
            ''' property. That requires _container to be a BV_ERGGERICHTBERView and CreateColumns to
            ''' have assigned the column.
            ''' </summary>
            <DisplayName("ERGGERICHTBER_DESC")>
            Public Property ERGGERICHTBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The display names of VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are simply the
            ''' property names, unlike VALUE and VALUEDB.
            ''' </summary>
            <DisplayName("ERGGERICHTBER_VALUEFIC")>
            Public Property ERGGERICHTBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGGERICHTBER_VALUEQMODE")>
            Public Property ERGGERICHTBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGGERICHTBER_VALUEINFOCONDPARAM")>
            Public Property ERGGERICHTBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare child name "ERGGERICHTBER". Unlike the table row's
            ''' ERGGERICHT setter, this setter writes only this column, not VALUE as well.
            ''' </summary>
            <DisplayName("ERGGERICHTBER")>
            Public Property ERGGERICHTBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGVERFARTBER group: VALUE is displayed as "ERGVERFARTBER_DESC", following the same
            ''' mapping as ERGGERICHTBER.
            ''' </summary>
            <DisplayName("ERGVERFARTBER_DESC")>
            Public Property ERGVERFARTBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGVERFARTBER_VALUEFIC")>
            Public Property ERGVERFARTBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGVERFARTBER_VALUEQMODE")>
            Public Property ERGVERFARTBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGVERFARTBER_VALUEINFOCONDPARAM")>
            Public Property ERGVERFARTBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of ERGVERFARTBER is displayed as "ERGVERFARTBER". This setter changes only
            ''' this one column.
            ''' </summary>
            <DisplayName("ERGVERFARTBER")>
            Public Property ERGVERFARTBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGDATEINRBER group, with the same display mapping: VALUE as "_DESC", VALUEDB as the
            ''' bare name.
            ''' </summary>
            <DisplayName("ERGDATEINRBER_DESC")>
            Public Property ERGDATEINRBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATEINRBER_VALUEFIC")>
            Public Property ERGDATEINRBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATEINRBER_VALUEQMODE")>
            Public Property ERGDATEINRBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATEINRBER_VALUEINFOCONDPARAM")>
            Public Property ERGDATEINRBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATEINRBER")>
            Public Property ERGDATEINRBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGTXTBER group, with the same display mapping.
            ''' </summary>
            <DisplayName("ERGTXTBER_DESC")>
            Public Property ERGTXTBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGTXTBER_VALUEFIC")>
            Public Property ERGTXTBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGTXTBER_VALUEQMODE")>
            Public Property ERGTXTBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGTXTBER_VALUEINFOCONDPARAM")>
            Public Property ERGTXTBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("ERGTXTBER")>
            Public Property ERGTXTBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGZNRBER's ID group keeps its property names as display names. Even IDDB stays
            ''' "ERGZNRBER_IDDB", while the VALUEDB of the same child is shown as "ERGZNRBER".
            ''' </summary>
            <DisplayName("ERGZNRBER_ID")>
            Public Property ERGZNRBER_ID As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDColumn, Value)
                End Set
            End Property

            <DisplayName("ERGZNRBER_IDFIC")>
            Public Property ERGZNRBER_IDFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGZNRBER_IDQMODE")>
            Public Property ERGZNRBER_IDQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGZNRBER_IDINFOCONDPARAM")>
            Public Property ERGZNRBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' IDDB is read and written here independently of VALUEDB, and no setter in this class
            ''' links the two.
            ''' </summary>
            <DisplayName("ERGZNRBER_IDDB")>
            Public Property ERGZNRBER_IDDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE of ERGZNRBER is displayed as "ERGZNRBER_DESC", matching the table row's
            ''' ERGZNR_DESC.
            ''' </summary>
            <DisplayName("ERGZNRBER_DESC")>
            Public Property ERGZNRBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGZNRBER_VALUEFIC")>
            Public Property ERGZNRBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGZNRBER_VALUEQMODE")>
            Public Property ERGZNRBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGZNRBER_VALUEINFOCONDPARAM")>
            Public Property ERGZNRBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of ERGZNRBER takes the bare name "ERGZNRBER", as the VALUEDB of every other
            ''' group does.
            ''' </summary>
            <DisplayName("ERGZNRBER")>
            Public Property ERGZNRBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGAKTZEIBER group, with the same display mapping.
            ''' </summary>
            <DisplayName("ERGAKTZEIBER_DESC")>
            Public Property ERGAKTZEIBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGAKTZEIBER_VALUEFIC")>
            Public Property ERGAKTZEIBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGAKTZEIBER_VALUEQMODE")>
            Public Property ERGAKTZEIBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGAKTZEIBER_VALUEINFOCONDPARAM")>
            Public Property ERGAKTZEIBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("ERGAKTZEIBER")>
            Public Property ERGAKTZEIBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGDATVERKBER group, with the same display mapping.
            ''' </summary>
            <DisplayName("ERGDATVERKBER_DESC")>
            Public Property ERGDATVERKBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATVERKBER_VALUEFIC")>
            Public Property ERGDATVERKBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATVERKBER_VALUEQMODE")>
            Public Property ERGDATVERKBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATVERKBER_VALUEINFOCONDPARAM")>
            Public Property ERGDATVERKBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATVERKBER")>
            Public Property ERGDATVERKBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGDATZUGBER group, the last one, with the same display mapping.
            ''' </summary>
            <DisplayName("ERGDATZUGBER_DESC")>
            Public Property ERGDATZUGBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATZUGBER_VALUEFIC")>
            Public Property ERGDATZUGBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATZUGBER_VALUEQMODE")>
            Public Property ERGDATZUGBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("ERGDATZUGBER_VALUEINFOCONDPARAM")>
            Public Property ERGDATZUGBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Last property of the row view. It reads and writes the 45th view column,
            ''' ERGDATZUGBER_VALUEDB, displayed as "ERGDATZUGBER".
            ''' </summary>
            <DisplayName("ERGDATZUGBER")>
            Public Property ERGDATZUGBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace

' Defines a typed table of string rows that reports DicoTable as its kind, plus a view that shows
' most of that table's columns under prefixed names. The nested table creates its eighteen
' columns, adds them in a fixed order, and tags three helper columns with ColFunction roles. Its
' row class reads and writes each column through typed Get/Set calls. A view is built either over
' the table alone or under a parent row, which can be a row or row view of FRMOST02 or of this
' same table. CreateColumns then wraps fifteen table columns as view columns, and NewRow wraps
' each table row in a row view whose DisplayName labels are what component-model consumers read.
' PKEY, REFPKEY and IDX stay reachable only through the table rows.
Imports System.ComponentModel

Imports Datamodellib = ObroFen
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.PS.FRMO
''' <summary>
''' Pairs the nested table, which holds the stored columns, with view-level wrapper columns and a
''' row-view type. All five view constructors give the view the same name,
''' FRMOST02_RELAFAML_DEFAULTIDBER, whatever kind of parent they receive.
''' </summary>
Public Class RELAFAML_DEFAULTIDBERView
    Inherits Datamodellib.Data.Specialized.ModelView

#Region "ModelTables"

    ''' <summary>
    ''' Holds the real column objects. Both constructors create the same eighteen columns the same
    ''' way and then call AddColumns and InitClass, so any change to the column set has to be made
    ''' in both constructors, and in AddColumns too.
    ''' </summary>
    Public Class RELAFAML_DEFAULTIDBERTable
        Inherits Datamodellib.Data.Specialized.ModelTable

        ''' <summary>
        ''' These fields are ReadOnly, so only a constructor can assign them. A shared helper Sub
        ''' could not set them, which is why each constructor builds every column itself.
        ''' </summary>
        Public ReadOnly PKEYColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column and is built with 0 as its second argument. Every string
        ''' column here is built with Nothing instead.
        ''' </summary>
        Public ReadOnly IDXColumn As Datamodellib.Data.Generic.ModelColumn(Of Integer)

        ''' <summary>
        ''' The ID-side columns (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) line up suffix for
        ''' suffix with the VALUE-side columns below. CreateColumns wraps both groups one to one.
        ''' </summary>
        Public ReadOnly IDColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Datamodellib.Data.Generic.ModelColumn(Of String)

        ' util columns
        Public ReadOnly ID1Column As Datamodellib.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' These helper columns get their roles only from the ColFunction tags set in AddColumns.
        ''' ID1 and VALUE1 are GALBETO, ID2 is QMODE, VALUE3 is LISTPKEY, and VALUE2 has no tag.
        ''' </summary>
        Public ReadOnly ID2Column As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As Datamodellib.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE3Column As Datamodellib.Data.Generic.ModelColumn(Of String)


        ''' <summary>
        ''' Protected, so outside code cannot create a parentless table with it. Clone relies on
        ''' this constructor to make the empty copy.
        ''' </summary>
        Protected Sub New()
            ' CreateColumns fetches the table from the view's Tables using this same string, so
            ' the two must be kept identical.
            MyBase.New("RELAFAML_DEFAULTIDBER")

            ' init columns
            PKEYColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ' A row that is never written reads IDX as 0, while the string columns read Nothing.
            IDXColumn = New Datamodellib.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ID1Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("ID1", Nothing)
            ID2Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("ID2", Nothing)
            VALUE1Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)

            ' Every column object must exist before AddColumns adds it. InitClass runs only after
            ' all eighteen columns are in Columns and tagged.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table sits under an FRMOST02 table. Apart from handing parentTable to the
        ''' base, it builds exactly what the protected constructor builds, in the same order.
        ''' </summary>
        Public Sub New(parentTable As FRMOST02View.FRMOST02Table)
            MyBase.New("RELAFAML_DEFAULTIDBER", parentTable)

            PKEYColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Datamodellib.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ID1Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("ID1", Nothing)
            ID2Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("ID2", Nothing)
            VALUE1Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New Datamodellib.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)

            ' Same order as the protected constructor: create the columns, add and tag them, then
            ' InitClass.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy comes from the protected parameterless constructor, so it starts with the same
        ''' eighteen columns and tags but no parent-table argument. Anything beyond that is up to
        ''' InitClone on the base.
        ''' </summary>
        Public Overrides Function Clone() As Datamodellib.Data.ModelTable
            Dim dt As New RELAFAML_DEFAULTIDBERTable
            Return MyBase.InitClone(dt)
        End Function

        ''' <summary>
        ''' The order of the Add calls sets the table's column order. Each ColFunction tag is
        ''' written on its column object right after the column is added. ID1 and VALUE1 both carry
        ''' GALBETO, so that tag does not single out one column.
        ''' </summary>
        Protected Sub AddColumns()
            ' The calls below give this order: PKEY first, IDX third, VALUEDB thirteenth and
            ' VALUE3 eighteenth, last. Code that uses column positions depends on it.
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
            ' The five helper columns come after all thirteen data columns, so adding a new data
            ' column before them moves every helper one place later.
            Columns.Add(ID1Column)
            ID1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(ID2Column)
            ID2Column.ExtendedProperties("ColFunction") = "QMODE"
            Columns.Add(VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            Columns.Add(VALUE3Column)
            ' VALUE3 is the last column added and the only one tagged LISTPKEY.
            VALUE3Column.ExtendedProperties("ColFunction") = "LISTPKEY"
        End Sub

        ''' <summary>
        ''' Picks a view constructor from the runtime type of parentRow, and the first matching
        ''' branch wins. When parentRow is Nothing, the result is a view over this table alone and
        ''' parentRelation is not used.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As Datamodellib.Data.ModelRelation, parentRow As Datamodellib.Data.ModelRowBase) As Datamodellib.Data.ModelView
            If parentRow Is Nothing Then
                Return New RELAFAML_DEFAULTIDBERView(Me)
            ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
                ' An FRMOST02 parent can arrive as a row view or as a raw table row. Each branch
                ' casts to the exact type so the matching view constructor overload is chosen at
                ' compile time.
                Return New RELAFAML_DEFAULTIDBERView(DirectCast(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
                Return New RELAFAML_DEFAULTIDBERView(DirectCast(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
            ElseIf TypeOf parentRow Is RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView Then
                ' Rows of this same table can also be parents, so views of this table can nest
                ' under its own rows.
                Return New RELAFAML_DEFAULTIDBERView(DirectCast(parentRow, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow Then
                Return New RELAFAML_DEFAULTIDBERView(DirectCast(parentRow, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow), parentRelation)
            Else
                ' Any other parent type, or a type none of the checks above match, goes unchanged
                ' to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Writes the row's key before the row is returned, so a row from NewRow already has a
        ''' non-empty primary-key column. For example, if RowIdentifier yields R, then PKEY reads R
        ''' straight after NewRow. Returning the same instance lets NewRow pass InitRow's result
        ''' straight through.
        ''' </summary>
        Protected Overrides Function InitRow(result As Datamodellib.Data.ModelRow) As Datamodellib.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row is a RELAFAML_DEFAULTIDBERRow sent through InitRow. Apart from the key, it
        ''' reads IDX = 0 and Nothing for each string column until the caller sets them.
        ''' </summary>
        Public Overrides Function NewRow() As Datamodellib.Data.ModelRowBase
            Return InitRow(New RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow(Me))
        End Function


        ''' <summary>
        ''' Must name the same class NewRow builds. The view's own RowType names the row-view class
        ''' instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Every instance reports the same kind; this override holds no per-instance state.
                Return enumTableKind.DicoTable
            End Get
        End Property

        ''' <summary>
        ''' Typed accessors over the table's columns. Each one casts _container to
        ''' RELAFAML_DEFAULTIDBERTable, so the row only works while its container is that table
        ''' type; otherwise DirectCast throws InvalidCastException.
        ''' </summary>
        Public Class RELAFAML_DEFAULTIDBERRow
            Inherits Datamodellib.Data.ModelRow
            Public Sub New(table As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As [String]
                Get
                    ' The cast is repeated on every access, not cached, so each read and write
                    ' goes through the row's current container and its column object.
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).PKEYColumn)
                End Get
                Set(value As [String])
                    ' Setting PKEY replaces the identifier InitRow stored. Assign it only when the
                    ' key is meant to change.
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).REFPKEYColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer-typed, unlike the other accessors, so reading it never yields Nothing. An
            ''' unwritten row gives the column's 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDFICColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDQMODEColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDDBColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEFICColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEDBColumn)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ID1 through VALUE3 are the helper columns whose roles come from their ColFunction
            ''' tags. These accessors add nothing for the tags and treat them like any other string
            ''' column.
            ''' </summary>
            Public Property ID1 As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).ID1Column)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).ID1Column, value)
                End Set
            End Property
            Public Property ID2 As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).ID2Column)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).ID2Column, value)
                End Set
            End Property
            Public Property VALUE1 As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUE1Column)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUE2Column)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUE2Column, value)
                End Set
            End Property
            Public Property VALUE3 As [String]
                Get
                    Return [Get](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUE3Column)
                End Get
                Set(value As [String])
                    [Set](Of [String])(DirectCast(_container, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable).VALUE3Column, value)
                End Set
            End Property

        End Class

    End Class

#End Region


    ''' <summary>
    ''' Each view column is a ModelColumn(Of String, String) built in CreateColumns over the table
    ''' column with the same suffix. The property only returns that field, so it reads Nothing until
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_IDColumn
        End Get
    End Property
    ''' <summary>
    ''' The field is Protected, so a derived view can reach it, while outside callers get only the
    ''' read-only property.
    ''' </summary>
    Protected _RELAFAML_DEFAULTIDBER_IDColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDFICColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_IDFICColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_IDFICColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDQMODEColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_IDQMODEColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_IDQMODEColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDDBColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_IDDBColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_IDDBColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The VALUE group mirrors the ID group above, one wrapper per table column, in the same suffix
    ''' order.
    ''' </summary>
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUEColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUEColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEFICColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUEFICColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUEFICColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEQMODEColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUEQMODEColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUEQMODEColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEDBColumn() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUEDBColumn
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUEDBColumn As Datamodellib.Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' No wrappers exist for PKEY, REFPKEY or IDX. A row view therefore has no property for them,
    ''' and they must be read through the underlying table row.
    ''' </summary>
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_ID1Column() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_ID1Column
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_ID1Column As Datamodellib.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property RELAFAML_DEFAULTIDBER_ID2Column() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_ID2Column
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_ID2Column As Datamodellib.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUE1Column() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUE1Column
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUE1Column As Datamodellib.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUE2Column() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUE2Column
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUE2Column As Datamodellib.Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' VALUE3's wrapper sits over the column tagged LISTPKEY. This view sets no tag of its own on
    ''' it.
    ''' </summary>
    Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUE3Column() As Datamodellib.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RELAFAML_DEFAULTIDBER_VALUE3Column
        End Get
    End Property
    Protected _RELAFAML_DEFAULTIDBER_VALUE3Column As Datamodellib.Data.Generic.ModelColumn(Of String, String)

#Region "Constructors "

    ''' <summary>
    ''' Builds a view straight over the table with no parent row. CreateView uses it when parentRow
    ''' is Nothing.
    ''' </summary>
    Public Sub New(mt As RELAFAML_DEFAULTIDBERTable)
        MyBase.New("FRMOST02_RELAFAML_DEFAULTIDBER", mt)
    End Sub

    ''' <summary>
    ''' Parent is an FRMOST02 row view. The relation ties the parent row to this view's rows, and
    ''' the view name is the same as for every other parent kind.
    ''' </summary>
    Public Sub New(parentRow As FRMOST02View.FRMOST02RowView, relation As Datamodellib.Data.ModelRelation)
        MyBase.New("FRMOST02_RELAFAML_DEFAULTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a raw FRMOST02 table row. Everything else matches the row-view overload above.
    ''' </summary>
    Public Sub New(parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, relation As Datamodellib.Data.ModelRelation)
        MyBase.New("FRMOST02_RELAFAML_DEFAULTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-parented form: a row view of this same view acts as the parent, matching CreateView's
    ''' third branch.
    ''' </summary>
    Public Sub New(parentRow As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView, relation As Datamodellib.Data.ModelRelation)
        MyBase.New("FRMOST02_RELAFAML_DEFAULTIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-parented form for a raw row of this table, matching CreateView's last typed branch.
    ''' </summary>
    Public Sub New(parentRow As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow, relation As Datamodellib.Data.ModelRelation)
        MyBase.New("FRMOST02_RELAFAML_DEFAULTIDBER", parentRow, relation)
    End Sub

#End Region

    '///////////////////////////////////////////'
    Protected Overrides Sub CreateColumns()
        ' Fetches the table by the name used in its constructors. The result is used as a
        ' RELAFAML_DEFAULTIDBERTable because its typed column fields are read below, so a table of
        ' that name must already be in Tables.
        Dim mt As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable = Tables("RELAFAML_DEFAULTIDBER")

        ' Each wrapper's name is RELAFAML_DEFAULTIDBER_ plus the table column's name, so ID
        ' becomes RELAFAML_DEFAULTIDBER_ID. Each one is added right away, which gives the view's
        ' fifteen columns the order of these calls: ID first, VALUE3 last.
        _RELAFAML_DEFAULTIDBER_IDColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_ID", mt.IDColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDColumn)
        _RELAFAML_DEFAULTIDBER_IDFICColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDFIC", mt.IDFICColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDFICColumn)
        _RELAFAML_DEFAULTIDBER_IDQMODEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDQMODE", mt.IDQMODEColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDQMODEColumn)
        _RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn)
        _RELAFAML_DEFAULTIDBER_IDDBColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_IDDB", mt.IDDBColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_IDDBColumn)
        ' The VALUE group is wrapped after all five ID columns, so in the view
        ' RELAFAML_DEFAULTIDBER_VALUE comes sixth.
        _RELAFAML_DEFAULTIDBER_VALUEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE", mt.VALUEColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEColumn)
        _RELAFAML_DEFAULTIDBER_VALUEFICColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEFIC", mt.VALUEFICColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEFICColumn)
        _RELAFAML_DEFAULTIDBER_VALUEQMODEColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEQMODEColumn)
        _RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn)
        _RELAFAML_DEFAULTIDBER_VALUEDBColumn = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUEDB", mt.VALUEDBColumn)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUEDBColumn)

        '------------------------------------------------
        _RELAFAML_DEFAULTIDBER_ID1Column = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_ID1", mt.ID1Column)
        ' The helpers are wrapped after the ten data columns. This method sets no ColFunction tag
        ' on the wrappers; the tags stay where AddColumns put them, on the table columns passed
        ' in.
        Columns.Add(_RELAFAML_DEFAULTIDBER_ID1Column)

        _RELAFAML_DEFAULTIDBER_ID2Column = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_ID2", mt.ID2Column)
        Columns.Add(_RELAFAML_DEFAULTIDBER_ID2Column)
        _RELAFAML_DEFAULTIDBER_VALUE1Column = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE1", mt.VALUE1Column)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUE1Column)
        _RELAFAML_DEFAULTIDBER_VALUE2Column = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE2", mt.VALUE2Column)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUE2Column)
        _RELAFAML_DEFAULTIDBER_VALUE3Column = New Datamodellib.Data.Generic.ModelColumn(Of String, String)("RELAFAML_DEFAULTIDBER_VALUE3", mt.VALUE3Column)
        Columns.Add(_RELAFAML_DEFAULTIDBER_VALUE3Column)
    End Sub


    ''' <summary>
    ''' Wraps an existing table row in a row view bound to this view. innerRow must be a
    ''' RELAFAML_DEFAULTIDBERRow or DirectCast throws InvalidCastException, and a Nothing innerRow
    ''' is passed on as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As Datamodellib.Data.ModelRowBase) As Datamodellib.Data.ModelRowBase
        Return New RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView(Me, DirectCast(innerRow, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow))
    End Function

    ''' <summary>
    ''' Names the row-view class that NewRow(innerRow) builds, not the table row class that the
    ''' table's RowType reports.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView)
        End Get
    End Property

    Partial Public Class RELAFAML_DEFAULTIDBERRowView
        Inherits Datamodellib.Data.ModelRowView

        ''' <summary>
        ''' DisplayName gives the label that component-model consumers read. Most labels repeat the
        ''' column suffix; VALUE and VALUEDB further down are the exceptions.
        ''' </summary>
        <DisplayName("ID")>
        Public Property RELAFAML_DEFAULTIDBER_ID() As String
            Get
                ' Every accessor casts _container to RELAFAML_DEFAULTIDBERView and goes through
                ' that view's wrapper column. A row view therefore only works inside this view
                ' type, and only after CreateColumns has filled the wrapper fields.
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDColumn, value)
            End Set
        End Property
        <DisplayName("IDFIC")>
        Public Property RELAFAML_DEFAULTIDBER_IDFIC() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDFICColumn, value)
            End Set
        End Property
        <DisplayName("IDQMODE")>
        Public Property RELAFAML_DEFAULTIDBER_IDQMODE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <DisplayName("IDINFOCONDPARAM")>
        Public Property RELAFAML_DEFAULTIDBER_IDINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("IDDB")>
        Public Property RELAFAML_DEFAULTIDBER_IDDB() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_IDDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE is labelled RELAFAML_DEFAULTIDBER_DESC, not VALUE, so anything that looks the
        ''' property up by the label VALUE will not find it.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER_DESC")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEFIC")>
        Public Property RELAFAML_DEFAULTIDBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property RELAFAML_DEFAULTIDBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB is labelled with the bare name RELAFAML_DEFAULTIDBER. Its ID-side twin IDDB is
        ''' labelled IDDB, so the two groups do not label symmetrically.
        ''' </summary>
        <DisplayName("RELAFAML_DEFAULTIDBER")>
        Public Property RELAFAML_DEFAULTIDBER_VALUEDB() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUEDBColumn, value)
            End Set
        End Property

        '-----------------------------------
        <DisplayName("ID1")>
        Public Property RELAFAML_DEFAULTIDBER_ID1() As String
            Get
                ' The helper accessors follow the same pattern as the data accessors, and their
                ' labels are just the helper names ID1, ID2, VALUE1, VALUE2 and VALUE3.
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_ID1Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_ID1Column, value)
            End Set
        End Property
        <DisplayName("ID2")>
        Public Property RELAFAML_DEFAULTIDBER_ID2() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_ID2Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_ID2Column, value)
            End Set
        End Property
        <DisplayName("VALUE1")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE1() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUE1Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUE1Column, value)
            End Set
        End Property
        <DisplayName("VALUE2")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE2() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUE2Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE3 sits over the table column tagged LISTPKEY, but here it is a plain string
        ''' property with no behavior tied to that tag.
        ''' </summary>
        <DisplayName("VALUE3")>
        Public Property RELAFAML_DEFAULTIDBER_VALUE3() As String
            Get
                Return [Get](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUE3Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, RELAFAML_DEFAULTIDBERView).RELAFAML_DEFAULTIDBER_VALUE3Column, value)
            End Set
        End Property

    End Class


End Class
End Namespace

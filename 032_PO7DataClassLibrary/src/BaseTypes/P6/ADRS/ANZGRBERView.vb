' Defines a table-and-view pair for "ANZGRBER" child records under an ADRS parent. ANZGRBERTable
' declares eight columns: PKEY, REFPKEY, IDX and five string value columns. ANZGRBERView exposes
' only those five value columns, each under an "ANZGRBER_" prefix and built on the matching table
' column. The table's CreateView picks a view constructor from the runtime type of the parent row.
' The view's CreateColumns then finds the source table under the key "ANZGRBER", and its NewRow
' wraps each table row in an ANZGRBERRowView whose properties read and write through the view's
' columns.
Option Explicit On
Option Infer On

Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.ADRS

    ''' <summary>
    ''' A view over ANZGRBERTable that hides PKEY, REFPKEY and IDX and re-exposes the five value
    ''' columns under prefixed names.
    ''' </summary>
    Public Class ANZGRBERView
        Inherits ObroFen.Data.Specialized.ModelView
#Region "ModelColumns"
        ''' <summary>
        ''' These protected fields stay Nothing until CreateColumns assigns them, so the matching
        ''' properties also return Nothing before that.
        ''' </summary>
        Protected _ANZGRBER_VALUEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property ANZGRBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ANZGRBER_VALUEColumn
            End Get
        End Property

        Protected _ANZGRBER_VALUEFICColumn As ModelColumn(Of String, String)

        Public ReadOnly Property ANZGRBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ANZGRBER_VALUEFICColumn
            End Get
        End Property

        Protected _ANZGRBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property ANZGRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ANZGRBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _ANZGRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Public ReadOnly Property ANZGRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ANZGRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _ANZGRBER_VALUEDBColumn As ModelColumn(Of String, String)

        Public ReadOnly Property ANZGRBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ANZGRBER_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "DataView Implementation"
        ''' <summary>
        ''' Fetches the source table from _tables under the key "ANZGRBER", which is the name both
        ''' ANZGRBERTable constructors pass to their base. If _tables is not a PeerToPeerDictionary,
        ''' or the entry is not an ANZGRBERTable, a DirectCast here throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim srcTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANZGRBER"), ANZGRBERTable)

            ' Each view column is named with the "ANZGRBER_" prefix and built from the same-named
            ' table column. They are added in the order the table declares them: VALUE, VALUEFIC,
            ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
            _ANZGRBER_VALUEColumn = New ModelColumn(Of String, String)("ANZGRBER_VALUE", srcTable.VALUEColumn)
            Columns.Add(_ANZGRBER_VALUEColumn)
            _ANZGRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANZGRBER_VALUEFIC", srcTable.VALUEFICColumn)
            Columns.Add(_ANZGRBER_VALUEFICColumn)
            _ANZGRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANZGRBER_VALUEQMODE", srcTable.VALUEQMODEColumn)
            Columns.Add(_ANZGRBER_VALUEQMODEColumn)
            _ANZGRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANZGRBER_VALUEINFOCONDPARAM", srcTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ANZGRBER_VALUEINFOCONDPARAMColumn)
            _ANZGRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANZGRBER_VALUEDB", srcTable.VALUEDBColumn)
            Columns.Add(_ANZGRBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Wraps a table row for this view, passing Me so that the row view's property casts of
        ''' _container to ANZGRBERView succeed. Any inner row that is not an ANZGRBERRow makes the
        ''' DirectCast throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ANZGRBERRowView(Me, DirectCast(innerRow, ANZGRBERTable.ANZGRBERRow))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ANZGRBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Every constructor passes the view name "ADRS_ANZGRBER". This one builds an unfiltered
        ''' view straight over a table, and CreateView uses it when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As ANZGRBERTable)
            MyBase.New("ADRS_ANZGRBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of parentRow.
        ''' ANZGRBERTable.CreateView selects among them with a chain of TypeOf checks.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_ANZGRBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_ANZGRBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ANZGRBERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_ANZGRBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ANZGRBERTable.ANZGRBERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_ANZGRBER", parentRow, relation)
        End Sub

#End Region

#Region "ModelRowView Implementation"
        Partial Public Class ANZGRBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Display names do not all follow the property names. This property shows as
            ''' "ANZGRBER_DESC" and ANZGRBER_VALUEDB shows as "ANZGRBER", while the other three show
            ''' their unprefixed column names.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANZGRBER_DESC")>
            Public Property ANZGRBER_VALUE() As String
                Get
                    ' The getter and setter go through the view's column rather than the table
                    ' column directly, so a row view works only while its container is an
                    ' ANZGRBERView.
                    Return [Get](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property ANZGRBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property ANZGRBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property ANZGRBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displays as "ANZGRBER" even though it maps to the VALUEDB table column.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANZGRBER")>
            Public Property ANZGRBER_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ANZGRBERView).ANZGRBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
#End Region

        ''' <summary>
        ''' Holds the raw ANZGRBER records: a primary key, a REFPKEY string, an integer IDX and five
        ''' string values. It reports itself as a child table.
        ''' </summary>
        Public Class ANZGRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "ModelColumns"
            ''' <summary>
            ''' All column fields are ReadOnly and assigned only in the two constructors. AddColumns
            ''' registers them with Columns in declaration order.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Unlike the string columns, IDX is constructed with an extra argument of 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructor"
            ''' <summary>
            ''' Used by Clone to build a table without a parent. Its column setup duplicates the
            ''' public constructor's, so adding or changing a column means editing both constructors
            ''' and AddColumns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ANZGRBER")
                ' PKEY is the only column flagged IsPKey in this table.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                          .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Must run after every column field is assigned, because it adds the fields
                ' themselves; called earlier, it would add Nothing entries. InitClass follows only
                ' once all eight columns are in Columns.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Same setup as the protected constructor, but it also hands parentTable to the base
            ''' constructor under the same table name "ANZGRBER".
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSTable)
                MyBase.New("ANZGRBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                          .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh instance through the parentless constructor and passes it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ANZGRBERTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in a fixed order: PKEY, REFPKEY, IDX, then the five
            ''' value columns.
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
#End Region

#Region "DataView support"
            ''' <summary>
            ''' A Nothing parentRow gives a view over this table, and parentRelation is then
            ''' ignored. Otherwise the first matching TypeOf branch wins. For example, an
            ''' ADRSRowView parent takes the second branch and reaches the ADRSRowView constructor
            ''' overload. A parent row matching none of the four types falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ANZGRBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New ANZGRBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New ANZGRBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is ANZGRBERView.ANZGRBERRowView Then
                    Return New ANZGRBERView(CType(parentRow, ANZGRBERView.ANZGRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is ANZGRBERView.ANZGRBERTable.ANZGRBERRow Then
                    Return New ANZGRBERView(CType(parentRow, ANZGRBERView.ANZGRBERTable.ANZGRBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column before the row is handed
            ''' out.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here passes through InitRow, so it leaves with its primary key
            ''' already set to its RowIdentifier.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ANZGRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ANZGRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property
#End Region

#Region "ModelRow Implementation"
            ''' <summary>
            ''' The concrete row type for ANZGRBERTable. Each property reads or writes one of the
            ''' table's eight columns by casting _container to ANZGRBERTable, so the row must belong
            ''' to such a table.
            ''' </summary>
            Public Class ANZGRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ANZGRBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-string property. It reads and writes IDX as an Integer through the
                ''' generic Get and Set.
                ''' </summary>
                Public Property [IDX]() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ANZGRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, ANZGRBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB]() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ANZGRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, ANZGRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region
        End Class
    End Class

End Namespace

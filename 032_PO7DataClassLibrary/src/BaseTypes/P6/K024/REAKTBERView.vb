' Defines a view over a repeating child table whose rows hold a key, a reference key, an integer
' index and five string value fields. The nested REAKTBERTable owns the raw columns and builds
' rows whose key column is filled from their row identifier. The outer view re-exposes only the
' five value columns under "REAKTBER_"-prefixed names, each bound to the table column of the same
' base name, and wraps table rows in REAKTBERRowView objects. REAKTBERTable.CreateView picks the
' view constructor from the runtime type of the parent row, so one view can sit under a K024 row
' or row view, or under another REAKTBER row or row view.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Namespace BaseTypes.P6.K024
    Partial Public Class REAKTBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five fields are assigned only in CreateColumns, so they and their read-only
        ''' properties stay Nothing until that method has run.
        ''' </summary>
        Protected _REAKTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _REAKTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REAKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REAKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REAKTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view built straight on the table, with no parent row or relation.
        ''' </summary>
        Public Sub New(ByVal mt As REAKTBERTable)
            MyBase.New("K024_REAKTBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads pass the same view name with the parent and relation and
        ''' differ only in the parent's static type; each matches one branch of
        ''' REAKTBERTable.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As K024View.K024RowView, ByVal relation As ModelRelation)
            MyBase.New("K024_REAKTBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K024View.K024Table.K024Row, ByVal relation As ModelRelation)
            MyBase.New("K024_REAKTBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As REAKTBERRowView, ByVal relation As ModelRelation)
            MyBase.New("K024_REAKTBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As REAKTBERTable.REAKTBERRow, ByVal relation As ModelRelation)
            MyBase.New("K024_REAKTBER", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()
            ' Expects the "REAKTBER" entry of _tables to be a REAKTBERTable; DirectCast throws
            ' InvalidCastException for any other type.
            Dim tab = DirectCast(_tables("REAKTBER"), REAKTBERTable)
            ' Each view column wraps the table column with the same base name, the view name only
            ' adding the "REAKTBER_" prefix.
            _REAKTBER_VALUEColumn = New ModelColumn(Of String, String)("REAKTBER_VALUE", tab.VALUEColumn, Nothing, Nothing)
            ' PKEY, REFPKEY and IDX get no view column, so a view exposes only the five value
            ' fields, in the same order as the table adds them.
            Me.Columns.Add(_REAKTBER_VALUEColumn)
            _REAKTBER_VALUEFICColumn = New ModelColumn(Of String, String)("REAKTBER_VALUEFIC", tab.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_REAKTBER_VALUEFICColumn)
            _REAKTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("REAKTBER_VALUEQMODE", tab.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_REAKTBER_VALUEQMODEColumn)
            _REAKTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REAKTBER_VALUEINFOCONDPARAM", tab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_REAKTBER_VALUEINFOCONDPARAMColumn)
            _REAKTBER_VALUEDBColumn = New ModelColumn(Of String, String)("REAKTBER_VALUEDB", tab.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_REAKTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns Nothing until CreateColumns has assigned the field; the row view's getters and
        ''' setters use these properties.
        ''' </summary>
        Public ReadOnly Property REAKTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _REAKTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property REAKTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _REAKTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property REAKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _REAKTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property REAKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _REAKTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property REAKTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _REAKTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Only REAKTBERRow instances can be wrapped; any other inner row type fails the DirectCast
        ''' with InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New REAKTBERRowView(Me, DirectCast(innerRow, REAKTBERTable.REAKTBERRow))
        End Function

        ''' <summary>
        ''' Matches the type NewRow produces, so callers that inspect RowType see the actual wrapper
        ''' class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(REAKTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the eight stored columns; its rows are REAKTBERRow objects and it reports itself
        ''' as a Repeat table.
        ''' </summary>
        Public Class REAKTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY is the only column flagged with IsPKey; the other seven are plain columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Both constructors add the columns before InitClass runs, so the full column set
            ''' exists by then; this parameterless one is the one Clone uses.
            ''' </summary>
            Protected Sub New()
                MyBase.New("REAKTBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Creates the table as a child of a K024 table.
            ''' </summary>
            Public Sub New(ByVal parentTable As K024View.K024Table)
                MyBase.New("REAKTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh table through the protected constructor, so it starts with its own
            ''' column set, and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REAKTBERTable())
            End Function

            ''' <summary>
            ''' The add order fixes the position of each column in Columns: PKEY, REFPKEY, IDX, then
            ''' the five value columns.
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
            ''' Checks run in order: a missing parent gives a root view, the four known parent types
            ''' get the matching constructor, and any other parent type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New REAKTBERView(Me)
                If TypeOf parentRow Is K024View.K024RowView Then Return New REAKTBERView(DirectCast(parentRow, K024View.K024RowView), parentRelation)
                If TypeOf parentRow Is K024View.K024Table.K024Row Then Return New REAKTBERView(DirectCast(parentRow, K024View.K024Table.K024Row), parentRelation)
                If TypeOf parentRow Is REAKTBERRowView Then Return New REAKTBERView(DirectCast(parentRow, REAKTBERRowView), parentRelation)
                ' REAKTBERRow here resolves to the nested row class of this table, the same type
                ' as REAKTBERTable.REAKTBERRow.
                If TypeOf parentRow Is REAKTBERRow Then Return New REAKTBERView(DirectCast(parentRow, REAKTBERRow), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, so a new row's key
            ''' starts equal to its identifier; NewRow calls this on every row it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow before returning it,
            ''' so callers never get a row with an empty key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REAKTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(REAKTBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Marks the table as Repeat, one of the enumTableKind values the framework reads from
            ''' this property.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Repeat
                End Get
            End Property
            ''' <summary>
            ''' Each property reads and writes through the column instances of the owning table, so
            ''' _container must be a REAKTBERTable or the DirectCast throws.
            ''' </summary>
            Public Class REAKTBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As REAKTBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, REAKTBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, REAKTBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer field; the other seven columns are strings.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, REAKTBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](DirectCast(_container, REAKTBERTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, REAKTBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, REAKTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, REAKTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, REAKTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, REAKTBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class REAKTBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' Every property goes through a column of the owning view, so _container must be a
            ''' REAKTBERView whose CreateColumns has run. The DisplayName labels do not follow the
            ''' property names: REAKTBER_VALUE shows "REAKTBER_DESC", REAKTBER_VALUEDB shows
            ''' "REAKTBER", and the other three drop the prefix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("REAKTBER_DESC")>
            Public Property REAKTBER_VALUE As String
                Get
                    Return [Get](DirectCast(_container, REAKTBERView).REAKTBER_VALUEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, REAKTBERView).REAKTBER_VALUEColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property REAKTBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, REAKTBERView).REAKTBER_VALUEFICColumn)
                End Get
                Set
                    [Set](DirectCast(_container, REAKTBERView).REAKTBER_VALUEFICColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property REAKTBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, REAKTBERView).REAKTBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, REAKTBERView).REAKTBER_VALUEQMODEColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property REAKTBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, REAKTBERView).REAKTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, REAKTBERView).REAKTBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("REAKTBER")>
            Public Property REAKTBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, REAKTBERView).REAKTBER_VALUEDBColumn)
                End Get
                Set
                    [Set](DirectCast(_container, REAKTBERView).REAKTBER_VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class

End Namespace

' Exposes the DOKERLIDBER table of the DOKU schema through a typed model view. The nested table
' declares eight columns: a key, a parent reference, an integer index and five string values. Its
' typed row reads and writes them. The view maps only the five value columns, under names prefixed
' with DOKERLIDBER_, and a row view exposes those to bindable properties. A view is built either
' over the table alone or beneath a parent row and a relation; the table's CreateView picks the
' matching constructor from the parent row's runtime type. Rows created through the table's NewRow
' get their primary key set to their row identifier.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.DOKU
    ''' <summary>
    ''' The view registered under the name DOKU_DOKERLIDBER, whose rows are DOKERLIDBERRowView
    ''' wrappers around DOKERLIDBERRow table rows.
    ''' </summary>
    Public Class DOKERLIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a top-level view straight over a table, with no parent row or relation;
        ''' DOKERLIDBERTable.CreateView uses this when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As DOKERLIDBERView.DOKERLIDBERTable)
            MyBase.New("DOKU_DOKERLIDBER", mt)
        End Sub

        ''' <summary>
        ''' Nests the view under a DOKU row view through the given relation; every constructor
        ''' passes the same view name and differs only in the parent it accepts.
        ''' </summary>
        Public Sub New(parentRow As DOKUView.DOKURowView, relation As ModelRelation)
            MyBase.New("DOKU_DOKERLIDBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOKUView.DOKUTable.DOKURow, relation As ModelRelation)
            MyBase.New("DOKU_DOKERLIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload and the next take a DOKERLIDBER row as parent, so a view can be nested
        ''' beneath a row of its own table through a relation.
        ''' </summary>
        Public Sub New(parentRow As DOKERLIDBERView.DOKERLIDBERRowView, relation As ModelRelation)
            MyBase.New("DOKU_DOKERLIDBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow, relation As ModelRelation)
            MyBase.New("DOKU_DOKERLIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Maps each view column onto the table column with the same suffix, for example
        ''' DOKERLIDBER_VALUEFIC onto VALUEFIC. PKEY, REFPKEY and IDX are not mapped, so the row
        ''' view cannot reach them. The CType throws if the entry stored under DOKERLIDBER in the
        ''' tables collection is not a DOKERLIDBERTable.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            With CType(_tables.Value("DOKERLIDBER"), DOKERLIDBERView.DOKERLIDBERTable)
                ' The third argument is Nothing for all five mappings; each view column pairs its
                ' own name with the source column it reads from.
                _DOKERLIDBER_VALUEColumn = New ModelColumn(Of String, String)("DOKERLIDBER_VALUE", .VALUEColumn, Nothing)
                Columns.Add(_DOKERLIDBER_VALUEColumn)
                _DOKERLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("DOKERLIDBER_VALUEFIC", .VALUEFICColumn, Nothing)
                Columns.Add(_DOKERLIDBER_VALUEFICColumn)
                _DOKERLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOKERLIDBER_VALUEQMODE", .VALUEQMODEColumn, Nothing)
                Columns.Add(_DOKERLIDBER_VALUEQMODEColumn)
                _DOKERLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOKERLIDBER_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing)
                Columns.Add(_DOKERLIDBER_VALUEINFOCONDPARAMColumn)
                _DOKERLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("DOKERLIDBER_VALUEDB", .VALUEDBColumn, Nothing)
                Columns.Add(_DOKERLIDBER_VALUEDBColumn)
            End With
        End Sub

        ''' <summary>
        ''' These Protected fields are assigned only in CreateColumns, so the matching properties
        ''' return Nothing until that override has run.
        ''' </summary>
        Protected _DOKERLIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DOKERLIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DOKERLIDBER_VALUEColumn
            End Get
        End Property

        Protected _DOKERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DOKERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DOKERLIDBER_VALUEFICColumn
            End Get
        End Property

        Protected _DOKERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DOKERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DOKERLIDBER_VALUEQMODEColumn
            End Get
        End Property

        Protected _DOKERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DOKERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DOKERLIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _DOKERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DOKERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DOKERLIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner table row in a typed row view bound to this view; the cast throws if
        ''' the inner row is not a DOKERLIDBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New DOKERLIDBERView.DOKERLIDBERRowView(Me, CType(innerRow, DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row-view type, while the table's own RowType reports the plain table row
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DOKERLIDBERView.DOKERLIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the raw DOKERLIDBER columns and creates DOKERLIDBERRow instances. It can stand
        ''' alone for cloning or hang under a DOKU table as its parent.
        ''' </summary>
        Public Class DOKERLIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The ReadOnly column fields can be assigned only in the constructors, and each
            ''' constructor creates its own instances before AddColumns registers them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless and Protected, so outside code cannot call it; Clone uses it to get a
            ''' table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOKERLIDBER")
                ' PKEY is flagged as the key column, which is what InitRow fills through
                ' PrimaryKeyColumn. IDX defaults to 0 and every string column defaults to Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must run after all the column fields are assigned, or it would add
                ' Nothing entries to Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Repeats the column setup of the Protected constructor with a DOKU parent table
            ''' attached, so adding or changing a column means editing both constructors the same
            ''' way.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOKUView.DOKUTable)
                MyBase.New("DOKERLIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from a fresh parentless table and lets the base InitClone fill it from this
            ''' one; no parent table is passed to the new instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOKERLIDBERView.DOKERLIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the eight columns in a fixed order, from key and parent reference through the
            ''' index to the five value columns.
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
            ''' Picks a constructor by the runtime type of the parent row. Nothing gives a top-level
            ''' view, and parentRelation is then ignored. A DOKURowView parent, for example, goes to
            ''' the overload that takes one. Row views are tested before plain rows of the same
            ''' table. Any other non-null type falls through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOKERLIDBERView(Me)
                Else
                    If TypeOf parentRow Is DOKUView.DOKURowView Then
                        Return New DOKERLIDBERView(CType(parentRow, DOKUView.DOKURowView), parentRelation)
                    Else
                        If TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then
                            Return New DOKERLIDBERView(CType(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)
                        Else
                            If TypeOf parentRow Is DOKERLIDBERView.DOKERLIDBERRowView Then
                                Return New DOKERLIDBERView(CType(parentRow, DOKERLIDBERView.DOKERLIDBERRowView), parentRelation)
                            Else
                                If TypeOf parentRow Is DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow Then
                                    Return New DOKERLIDBERView(CType(parentRow, DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow), parentRelation)
                                Else
                                    Return MyBase.CreateView(parentRelation, parentRow)
                                End If
                            End If
                        End If
                    End If
                End If
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a new row carries a
            ''' PKEY before any value is set; only rows built through NewRow pass through here.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row owned by this table and sends it through InitRow, so it leaves with
            ''' its key already filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classes the table as enDefinition among the table kinds declared in PatConstants.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.enDefinition
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one table row. Each property casts the owning container to
            ''' DOKERLIDBERTable to find its column, so it throws if the row belongs to a table of
            ''' another type.
            ''' </summary>
            Public Class DOKERLIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As DOKERLIDBERView.DOKERLIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-string column; a row with no value set reads the column default of
                ''' 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property [VALUE] As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, DOKERLIDBERView.DOKERLIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class DOKERLIDBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName gives the label that component-model consumers such as bound grids show,
            ''' so this property is labelled DOKERLIDBER_DESC rather than by its own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOKERLIDBER_DESC")>
            Public Property DOKERLIDBER_VALUE As String
                Get
                    ' Reads through the view column, which the view maps onto the table's VALUE
                    ' column; the cast expects the row view to belong to a DOKERLIDBERView.
                    Return [Get](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property DOKERLIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property DOKERLIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property DOKERLIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB value is shown under the label DOKERLIDBER, unlike its siblings, which
            ''' display a label close to their column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOKERLIDBER")>
            Public Property DOKERLIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    ' Writes go through the view's column, which CreateColumns bound to VALUEDB,
                    ' so setting this property changes that column of the underlying table row.
                    [Set](CType(_container, DOKERLIDBERView).DOKERLIDBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace

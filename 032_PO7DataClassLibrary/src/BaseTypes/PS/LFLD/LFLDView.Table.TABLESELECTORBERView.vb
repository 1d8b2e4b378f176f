' Defines a typed model table for TABLESELECTORBER rows and a view over it, named
' LFLD_TABLESELECTORBER. The table holds a key, a parent reference, an index and five string
' values, and its typed row class reads and writes them through the table's column fields. The
' view is built either directly over the table or under a parent row and relation. In
' CreateColumns it maps only the five value columns into view columns, which the row view's
' properties then read and write. The table's CreateView picks the view constructor that matches
' the parent row's runtime type.
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.LFLD

    ''' <summary>
    ''' View over the TABLESELECTORBER table. Every constructor passes the same view name,
    ''' LFLD_TABLESELECTORBER, to the base and differs only in what the view hangs from.
    ''' </summary>
    Public Class TABLESELECTORBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The five view-column fields are assigned only in CreateColumns. The public properties
        ''' below return them as they stand, so they hold Nothing until that method has run.
        ''' </summary>
        Protected _TABLESELECTORBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _TABLESELECTORBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _TABLESELECTORBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _TABLESELECTORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _TABLESELECTORBER_VALUEDBColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Root view straight over a table with no parent. CreateView uses this when it is given no
        ''' parent row.
        ''' </summary>
        Public Sub New(ByVal mt As TABLESELECTORBERView.TABLESELECTORBERTable)
            MyBase.New("LFLD_TABLESELECTORBER", mt)
        End Sub

        ''' <summary>
        ''' The parent-row constructors differ only in the parent's static type. Overloads are
        ''' chosen at compile time, so CreateView casts parentRow to the matching type before
        ''' calling one.
        ''' </summary>
        Public Sub New(ByVal parentRow As LFLDView.LFLDRowView, ByVal relation As ModelRelation)
            MyBase.New("LFLD_TABLESELECTORBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As LFLDView.LFLDTable.LFLDRow, ByVal relation As ModelRelation)
            MyBase.New("LFLD_TABLESELECTORBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As TABLESELECTORBERRowView, ByVal relation As ModelRelation)
            MyBase.New("LFLD_TABLESELECTORBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow, ByVal relation As ModelRelation)
            MyBase.New("LFLD_TABLESELECTORBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()

            ' Takes the table stored under the key TABLESELECTORBER, the same name the table
            ' constructors pass to their base. The VALUE-family columns below are read from it.
            Dim dataTable As TABLESELECTORBERView.TABLESELECTORBERTable = Me._tables.Value("TABLESELECTORBER")

            ' Each view column pairs a view-level name, the table column's name prefixed with
            ' TABLESELECTORBER_, with the table column it reads. PKEY, REFPKEY and IDX get no view
            ' column, so rows seen through this view expose only the five value fields.
            Me._TABLESELECTORBER_VALUEColumn = New ModelColumn(Of String, String)("TABLESELECTORBER_VALUE", dataTable.VALUEColumn, Nothing)
            ' The order of these adds sets the order of the view's Columns collection.
            Me.Columns.Add(Me._TABLESELECTORBER_VALUEColumn)

            Me._TABLESELECTORBER_VALUEFICColumn = New ModelColumn(Of String, String)("TABLESELECTORBER_VALUEFIC", dataTable.VALUEFICColumn, Nothing)
            Me.Columns.Add(Me._TABLESELECTORBER_VALUEFICColumn)

            Me._TABLESELECTORBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TABLESELECTORBER_VALUEQMODE", dataTable.VALUEQMODEColumn, Nothing)
            Me.Columns.Add(Me._TABLESELECTORBER_VALUEQMODEColumn)

            Me._TABLESELECTORBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TABLESELECTORBER_VALUEINFOCONDPARAM", dataTable.VALUEINFOCONDPARAMColumn, Nothing)
            Me.Columns.Add(Me._TABLESELECTORBER_VALUEINFOCONDPARAMColumn)

            Me._TABLESELECTORBER_VALUEDBColumn = New ModelColumn(Of String, String)("TABLESELECTORBER_VALUEDB", dataTable.VALUEDBColumn, Nothing)
            Me.Columns.Add(Me._TABLESELECTORBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the view columns. The row view's getters and setters go through
        ''' these rather than the protected fields.
        ''' </summary>
        Public ReadOnly Property TABLESELECTORBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TABLESELECTORBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TABLESELECTORBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._TABLESELECTORBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TABLESELECTORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TABLESELECTORBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TABLESELECTORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._TABLESELECTORBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TABLESELECTORBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._TABLESELECTORBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row in a row view and passes Me as its container. The row view's
        ''' properties cast that container back to TABLESELECTORBERView to find their columns.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TABLESELECTORBERRowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(TABLESELECTORBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table holding PKEY, REFPKEY, IDX and the five value columns. It builds typed rows
        ''' and the matching view.
        ''' </summary>
        Public Class TABLESELECTORBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so Visual Basic allows them to be assigned only in a
            ''' constructor. That is why both constructors repeat the column creation instead of
            ''' sharing it in AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX is the only Integer column and is created with 0 as its second argument, where
            ''' the string columns get Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor with no parent table. It is protected and is used by
            ''' Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TABLESELECTORBER")

                ' PKEY is the only column flagged IsPKey.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must run after every field is assigned, because it adds the fields
                ' themselves; run earlier it would add Nothing. InitClass is called last, with the
                ' full column set already in Columns.
                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under an LFLD parent table, with the same columns as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As LFLDView.LFLDTable)
                MyBase.New("TABLESELECTORBER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built through the protected constructor, so it gets its own new
                ' column objects before InitClone is applied to it.
                Return Me.InitClone(New TABLESELECTORBERView.TABLESELECTORBERTable)
            End Function

            ''' <summary>
            ''' Fixes the column order: PKEY, REFPKEY, IDX, then the five value columns. A new
            ''' column needs a field, a creation line in both constructors and an add here.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)

                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. For example, an
            ''' LFLDView.LFLDRowView parent takes the second branch and yields a child view under
            ''' that row and relation. A row of any other type falls through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' The explicit Nothing test sends a missing parent to the root-view constructor.
                ' TypeOf on Nothing is False for every branch, so without it a null parent would
                ' reach the base CreateView.
                If parentRow Is Nothing Then
                    Return New TABLESELECTORBERView(Me)
                ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                    Return New TABLESELECTORBERView(CType(parentRow, LFLDView.LFLDRowView), parentRelation)
                ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                    Return New TABLESELECTORBERView(CType(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
                ElseIf TypeOf parentRow Is TABLESELECTORBERRowView Then
                    Return New TABLESELECTORBERView(CType(parentRow, TABLESELECTORBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow Then
                    Return New TABLESELECTORBERView(CType(parentRow, TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's RowIdentifier into the table's primary key column. Every row
                ' created through NewRow therefore starts with its key filled in.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is built with Me and then passed through InitRow, so it comes back
                ' already keyed.
                Return Me.InitRow(New TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(TABLESELECTORBERTable.TABLESELECTORBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports this table as a designer table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DesignerTable
                End Get
            End Property

            '''<summary>
            '''Represents strongly named Row of user Table TABLESELECTORBER.
            '''</summary>
            Public Class TABLESELECTORBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Typed row of TABLESELECTORBERTable; NewRow creates it with the owning table.
                ''' </summary>
                Public Sub New(ByVal table As TABLESELECTORBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts _container to TABLESELECTORBERTable on every call to reach
                ''' the column field. If the container were any other table type, CType would throw
                ''' InvalidCastException.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer, matching its ModelColumn(Of Integer).
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(Me._container, TABLESELECTORBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, TABLESELECTORBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ' Define row view
        ''' <summary>
        ''' The row view.
        ''' </summary>
        Partial Public Class TABLESELECTORBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName attribute sets the name the component model shows for this property,
            ''' here TABLESELECTORBER_DESC rather than the property's own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("TABLESELECTORBER_DESC")>
            Public Overloads Property TABLESELECTORBER_VALUE As String
                Get
                    ' Casts _container to TABLESELECTORBERView and goes through its view column.
                    ' CreateColumns bound that column to the table's VALUE column.
                    Return Me.Get(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC is shown under its table column name and maps to the table's VALUEFIC
            ''' column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Overloads Property TABLESELECTORBER_VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to the table's VALUEQMODE column through the view column of the same suffix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Overloads Property TABLESELECTORBER_VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to the table's VALUEINFOCONDPARAM column through the view column built in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Overloads Property TABLESELECTORBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is shown as TABLESELECTORBER, while the VALUE property is shown as
            ''' TABLESELECTORBER_DESC. It reads and writes the table's VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("TABLESELECTORBER")>
            Public Overloads Property TABLESELECTORBER_VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, TABLESELECTORBERView).TABLESELECTORBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

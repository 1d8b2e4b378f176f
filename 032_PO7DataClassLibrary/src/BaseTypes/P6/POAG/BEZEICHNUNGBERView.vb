' Exposes BEZEICHNUNGBER records held under a POAG parent table as a typed model view. The nested
' BEZEICHNUNGBERTable defines eight columns (PKEY, REFPKEY, IDX and five string value columns),
' gives each new row its own identifier as key, and picks which view constructor to use from the
' runtime type of a parent row. BEZEICHNUNGBERView wraps the five value columns of that table
' under names prefixed with BEZEICHNUNGBER_ and hands out BEZEICHNUNGBERRowView objects, whose
' attributed properties read and write through those wrapped columns. Column names appear as
' string literals in several places, so a rename has to be made in both table constructors,
' AddColumns, CreateColumns and the typed accessors together.
Imports System.ComponentModel

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.POAG
    Partial Public Class BEZEICHNUNGBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each of these five fields is assigned only in CreateColumns and stays Nothing until that
        ''' runs; the public properties below return them as they are.
        ''' </summary>
        Protected _BEZEICHNUNGBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEZEICHNUNGBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEZEICHNUNGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEZEICHNUNGBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over the whole table with no parent row, the form CreateView picks when it
        ''' gets no parent; every constructor passes the same view name POAG_BEZEICHNUNGBER.
        ''' </summary>
        Public Sub New(ByVal mt As BEZEICHNUNGBERTable)
            MyBase.New("POAG_BEZEICHNUNGBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent, which lets
        ''' CreateView choose one by the parent's runtime type; each passes the row and relation on
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As POAGView.POAGRowView, ByVal relation As ModelRelation)
            MyBase.New("POAG_BEZEICHNUNGBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POAGView.POAGTable.POAGRow, ByVal relation As ModelRelation)
            MyBase.New("POAG_BEZEICHNUNGBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BEZEICHNUNGBERRowView, ByVal relation As ModelRelation)
            MyBase.New("POAG_BEZEICHNUNGBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BEZEICHNUNGBERTable.BEZEICHNUNGBERRow, ByVal relation As ModelRelation)
            MyBase.New("POAG_BEZEICHNUNGBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Wraps only the five value columns; PKEY, REFPKEY and IDX get no view column and no
        ''' BEZEICHNUNGBERRowView property.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key is the same literal the nested table passes to its base constructor. If the
            ' lookup yields Nothing, CType returns Nothing and the first mt access throws
            ' NullReferenceException; an entry of another table type makes the cast throw
            ' InvalidCastException.
            Dim mt As BEZEICHNUNGBERTable = CType(Me._tables("BEZEICHNUNGBER"), BEZEICHNUNGBERTable)
            ' Each view column takes its source column's name prefixed with BEZEICHNUNGBER_, e.g.
            ' VALUEFIC becomes BEZEICHNUNGBER_VALUEFIC, and is added right after it is built, in
            ' the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
            Me._BEZEICHNUNGBER_VALUEColumn = New ModelColumn(Of String, String)("BEZEICHNUNGBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BEZEICHNUNGBER_VALUEColumn)
            Me._BEZEICHNUNGBER_VALUEFICColumn = New ModelColumn(Of String, String)("BEZEICHNUNGBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BEZEICHNUNGBER_VALUEFICColumn)
            Me._BEZEICHNUNGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZEICHNUNGBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BEZEICHNUNGBER_VALUEQMODEColumn)
            Me._BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZEICHNUNGBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn)
            Me._BEZEICHNUNGBER_VALUEDBColumn = New ModelColumn(Of String, String)("BEZEICHNUNGBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BEZEICHNUNGBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns Nothing if read before CreateColumns has run; the same holds for the four
        ''' properties below.
        ''' </summary>
        Public ReadOnly Property BEZEICHNUNGBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BEZEICHNUNGBER_VALUEColumn
            End Get

        End Property

        Public ReadOnly Property BEZEICHNUNGBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BEZEICHNUNGBER_VALUEFICColumn
            End Get

        End Property

        Public ReadOnly Property BEZEICHNUNGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BEZEICHNUNGBER_VALUEQMODEColumn
            End Get

        End Property

        Public ReadOnly Property BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn
            End Get

        End Property

        Public ReadOnly Property BEZEICHNUNGBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BEZEICHNUNGBER_VALUEDBColumn
            End Get

        End Property

        ''' <summary>
        ''' Wraps a row of the underlying table in a BEZEICHNUNGBERRowView bound to this view; an
        ''' inner row of any other type makes the CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BEZEICHNUNGBERRowView(Me, CType(innerRow, BEZEICHNUNGBERTable.BEZEICHNUNGBERRow))
        End Function

        ''' <summary>
        ''' Reports BEZEICHNUNGBERRowView, the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type

            Get
                Return GetType(BEZEICHNUNGBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the stored columns; its rows are BEZEICHNUNGBERRow objects whose properties read
        ''' and write these columns directly, without the view's renamed wrappers.
        ''' </summary>
        Public Class BEZEICHNUNGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Created in the constructors and, being ReadOnly, cannot be replaced afterwards.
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
            ''' Clone builds its copy through this form, so the copy is made without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEZEICHNUNGBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged as primary key here; InitRow fills the table's
                ' key column with each new row's identifier.
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns reads the fields, which are still Nothing before the lines above
                ' assign them, so it has to come after them; InitClass then runs with all eight
                ' columns registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Repeats the column setup of the parameterless constructor and adds only the parent
            ''' table; a new column must be added to both constructors and to AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As POAGView.POAGTable)
                MyBase.New("BEZEICHNUNGBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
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
                ' InitClone receives a fresh table from the protected constructor, and its result
                ' is returned as the clone.
                Return Me.InitClone(New BEZEICHNUNGBERTable)
            End Function

            Protected Sub AddColumns()
                ' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the five value
                ' columns.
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
            ''' Chooses a BEZEICHNUNGBERView constructor from the runtime type of parentRow; the
            ''' first TypeOf test that matches wins, and a parent of any other type goes to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the relation argument is ignored and the view covers this
                ' table as a whole.
                If parentRow Is Nothing Then
                    Return New BEZEICHNUNGBERView(Me)
                ElseIf TypeOf (parentRow) Is POAGView.POAGRowView Then
                    ' A POAG row view and a POAG table row each get their own overload, as do the
                    ' BEZEICHNUNGBER row view and table row below.
                    Return New BEZEICHNUNGBERView(CType(parentRow, POAGView.POAGRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is POAGView.POAGTable.POAGRow Then
                    Return New BEZEICHNUNGBERView(CType(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
                ElseIf TypeOf (parentRow) Is BEZEICHNUNGBERRowView Then
                    Return New BEZEICHNUNGBERView(CType(parentRow, BEZEICHNUNGBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BEZEICHNUNGBERTable.BEZEICHNUNGBERRow Then
                    Return New BEZEICHNUNGBERView(CType(parentRow, BEZEICHNUNGBERTable.BEZEICHNUNGBERRow), parentRelation)
                End If
                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' tested above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's own identifier into the key column, so a row has a key as soon
                ' as it is created, before PKEY is ever set by hand.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row made here passes through InitRow, so its key is already set when it is
                ' returned.
                Return Me.InitRow(New BEZEICHNUNGBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type

                Get
                    Return GetType(BEZEICHNUNGBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get

                    Return PatConstants.enumTableKind.Imc
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast the owning container to BEZEICHNUNGBERTable on every
            ''' access, so if the container is another table type any property use throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class BEZEICHNUNGBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BEZEICHNUNGBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the identifier InitRow placed in the key column.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column; every other column of this table holds strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(Me._container, BEZEICHNUNGBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](CType(Me._container, BEZEICHNUNGBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BEZEICHNUNGBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that property grids and data binding show; this property
            ''' is labelled BEZEICHNUNGBER_DESC rather than its own name.
            ''' </summary>
            <DisplayName("BEZEICHNUNGBER_DESC")>
            Public Property BEZEICHNUNGBER_VALUE() As String
                Get
                    ' Casts the row's container to BEZEICHNUNGBERView each time and reads through
                    ' the wrapped view column, so the value comes from the VALUE column of the
                    ' underlying table.
                    Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go through the view column with an explicit String type argument,
                    ' while the table row setters leave the type to be inferred.
                    Me.[Set](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the source column name, without the BEZEICHNUNGBER_ prefix the
            ''' property name carries.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property BEZEICHNUNGBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare source column name, like VALUEFIC above.
            ''' </summary>
            <DisplayName("VALUEQMODE")>
            Public Property BEZEICHNUNGBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare source column name, like the two properties above.
            ''' </summary>
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property BEZEICHNUNGBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is labelled with the table name BEZEICHNUNGBER rather than its column name.
            ''' </summary>
            <DisplayName("BEZEICHNUNGBER")>
            Public Property BEZEICHNUNGBER_VALUEDB() As String
                Get
                    ' Reads the VALUEDB column of the underlying table through the view column
                    ' built in CreateColumns; it throws InvalidCastException if the container is
                    ' not a BEZEICHNUNGBERView.
                    Return Me.[Get](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go to the same wrapped VALUEDB column that the getter above reads.
                    Me.[Set](Of String)(CType(Me._container, BEZEICHNUNGBERView).BEZEICHNUNGBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace

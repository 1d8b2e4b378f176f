' Defines a typed ENDACTIVITY table that sits as a child-row table under a QUVI table, and a model
' view named "QUVI_ENDACTIVITY" that exposes ten of its string columns to callers and bound UI.
' Both table constructors build the same thirteen column objects, register them through AddColumns
' and then call InitClass. New rows come from NewRow, which stamps each row's RowIdentifier into
' the primary key. CreateView picks the view constructor that matches the runtime type of the
' parent row. The view's CreateColumns looks up the table registered as "ENDACTIVITY" and wraps
' its value columns, and row views read and write through those wrappers, so the protected view
' column fields stay Nothing until CreateColumns has run.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.QUVI

    ''' <summary>
    ''' A view over the ENDACTIVITY table. Its own column fields are wrappers around the table's
    ''' columns, and its nested row view reads and writes cell data through them rather than through
    ''' the table directly.
    ''' </summary>
    Public Class ENDACTIVITYView
        Inherits ObroFen.Data.Specialized.ModelView

        '
        '   Table ENDACTIVITY 

        Public Class ENDACTIVITYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Table Member Refs
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Of these fields, only PKEY is flagged IsPKey. REFPKEY, IDX and the value columns are
            ''' plain columns. The string columns get Nothing as their second constructor argument,
            ''' while IDX gets 0.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)

            '    For internal use (use Table Factory)
            Protected Sub New()
                ' This parameterless constructor passes only the table name and no parent table.
                ' Clone uses it to get a fresh instance of the same column layout.
                MyBase.New("ENDACTIVITY")

                ' Member variable initializations

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)

                ' Directives/Annotations and Data columns initializations

                AddColumns()

                ' InitClass runs last, after AddColumns has placed every column in Columns, so
                ' anything it does can see the complete column set.
                InitClass()
            End Sub


            ''' <summary>
            ''' This constructor attaches the table to a QUVI parent table. Apart from passing
            ''' parentTable to the base, it repeats the protected constructor's column setup line
            ''' for line. A column added to one constructor must therefore be added to the other,
            ''' and to AddColumns.
            ''' </summary>
            Public Sub New(parentTable As QUVIView.QUVITable)
                ' "ENDACTIVITY" is the same name CreateColumns later uses to find this table in
                ' the view's _tables lookup. Renaming it here without changing that lookup would
                ' break view column creation.
                MyBase.New("ENDACTIVITY", parentTable)

                ' Member variable initializations

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)

                ' Directives/Annotations and Data columns initializations

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy comes from the parentless protected constructor, and InitClone then fills
            ''' it in. The column fields of the copy are therefore new objects, not the ones held by
            ''' this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ENDACTIVITYTable())
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the order of Columns: PKEY first, then REFPKEY, IDX,
            ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1 through VALUE5.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
                MyBase.Columns.Add(VALUE1Column)
                ' Only VALUE1 through VALUE5 get a "ColFunction" extended property, and each one's
                ' value is the column's own name. Each is set right after its column has been
                ' added.
                VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
                MyBase.Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "VALUE2"
                MyBase.Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "VALUE3"
                MyBase.Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "VALUE4"
                MyBase.Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "VALUE5"
            End Sub

            ''' <summary>
            ''' The parent row is tested against the supported types in order: none, QUVI row view,
            ''' QUVI row, ENDACTIVITY row view, then ENDACTIVITY row. The first match wins, and a
            ''' parent of any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    ' With no parent row, parentRelation is ignored and the view is built straight
                    ' over this table. For example, CreateView(rel, Nothing) returns a
                    ' "QUVI_ENDACTIVITY" view whose only table is Me.
                    Return New ENDACTIVITYView(Me)
                End If
                ' For a QUVI parent, a row view and a plain table row each have a constructor of
                ' their own. Both pass the parent and the relation on to the base view unchanged.
                If TypeOf parentRow Is QUVIView.QUVIRowView Then
                    Return New ENDACTIVITYView(CType(parentRow, QUVIView.QUVIRowView), parentRelation)
                End If
                If TypeOf parentRow Is QUVIView.QUVITable.QUVIRow Then
                    Return New ENDACTIVITYView(CType(parentRow, QUVIView.QUVITable.QUVIRow), parentRelation)
                End If
                ' A row of this same ENDACTIVITY table, as a row view or as a table row, is also
                ' accepted as a parent, with the given relation.
                If TypeOf parentRow Is ENDACTIVITYRowView Then
                    Return New ENDACTIVITYView(CType(parentRow, ENDACTIVITYRowView), parentRelation)
                End If
                If TypeOf parentRow Is ENDACTIVITYTable.ENDACTIVITYRow Then
                    Return New ENDACTIVITYView(CType(parentRow, ENDACTIVITYTable.ENDACTIVITYRow), parentRelation)
                End If

                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' This writes the row's RowIdentifier into the base table's PrimaryKeyColumn, so every
            ''' row built by NewRow starts out with its key already filled. PKEY is the only column
            ''' here flagged IsPKey.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table instance before InitRow runs. This matters
                ' because InitRow writes through the table's primary key column.
                Return InitRow(New ENDACTIVITYRow(Me))
            End Function

            ''' <summary>
            ''' This reports the same row class that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ENDACTIVITYRow)
                End Get
            End Property

            ' Implements the abstract 'ModelTable.TableKind' property
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' The table is classified as ChildRow, which matches its construction under a
                    ' QUVI parent table.
                    Return enumTableKind.ChildRow
                End Get
            End Property


            ''' <summary>
            ''' A strongly typed row. Each property casts _container to ENDACTIVITYTable on every
            ''' access and then uses that table's matching column field with the base Get or Set. A
            ''' row whose container is not an ENDACTIVITYTable throws InvalidCastException on the
            ''' first property access.
            ''' </summary>
            Public Class ENDACTIVITYRow
                Inherits ObroFen.Data.ModelRow

                ' Public Constructors
                Public Sub New(table As ENDACTIVITYTable)
                    MyBase.New(table)
                End Sub

                ' Public Properties

                Public Property PKEY() As String
                    Get
                        ' PKEY holds the RowIdentifier that InitRow copied in when the row was
                        ' created by NewRow. Setting it overwrites that value.
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        ' The reference key is read and written like any other string column here.
                        ' This row class does not check it against the parent table.
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only non-string column. Its table column was built with 0 rather than
                ''' Nothing as its second argument.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ENDACTIVITYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ENDACTIVITYTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        ' This value column is also wrapped by the view as ENDACTIVITY_VALUE, so
                        ' edits made through either path use the same table column.
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is wrapped by the view as ENDACTIVITY_VALUEDB, which shows under
                        ' the display name "ENDACTIVITY".
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        ' VALUE1 through VALUE5 are the only columns that AddColumns tags with a
                        ' "ColFunction" extended property.
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        ' This is the last string column of the table. Like the others, it has a
                        ' matching view column created in CreateColumns.
                        Return [Get](Of String)(CType(_container, ENDACTIVITYTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ENDACTIVITYTable).VALUE5Column, value)
                    End Set
                End Property


            End Class

        End Class


        ' Views Columns / Table Columns
        Protected _ENDACTIVITY_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' View-level wrappers, one for each table string column except PKEY and REFPKEY. IDX also
        ''' has no wrapper. They are Nothing until CreateColumns assigns them, and the row view
        ''' reads them directly through its container.
        ''' </summary>
        Protected _ENDACTIVITY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUE1Column As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUE2Column As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUE3Column As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUE4Column As ModelColumn(Of String, String)
        Protected _ENDACTIVITY_VALUE5Column As ModelColumn(Of String, String)

        ' C-tor
        Public Sub New(mt As ENDACTIVITYTable)
            ' Every constructor passes the same fixed view name, whatever the parent, so views
            ' built from different parents share the name "QUVI_ENDACTIVITY".
            MyBase.New("QUVI_ENDACTIVITY", mt)    ' Model View name is the parent name + Table Name

        End Sub

        ''' <summary>
        ''' This constructor is used by CreateView when the parent is a QUVI row view. It passes the
        ''' parent and the relation through to the base view.
        ''' </summary>
        Public Sub New(parentRow As QUVIView.QUVIRowView, relation As ModelRelation)
            MyBase.New("QUVI_ENDACTIVITY", parentRow, relation)    ' Model View name is the parent name + Table Name

        End Sub

        ''' <summary>
        ''' This matches the CreateView branch for a plain QUVI table row.
        ''' </summary>
        Public Sub New(parentRow As QUVIView.QUVITable.QUVIRow, relation As ModelRelation)
            MyBase.New("QUVI_ENDACTIVITY", parentRow, relation)    ' Model View name is the parent name + Table Name

        End Sub

        ''' <summary>
        ''' This matches the CreateView branch where the parent is a row view of this same
        ''' ENDACTIVITY view type.
        ''' </summary>
        Public Sub New(parentRow As ENDACTIVITYRowView, relation As ModelRelation)
            MyBase.New("QUVI_ENDACTIVITY", parentRow, relation)    ' Model View name is the parent name + Table Name

        End Sub

        ''' <summary>
        ''' This matches the CreateView branch where the parent is a raw ENDACTIVITY table row.
        ''' </summary>
        Public Sub New(parentRow As ENDACTIVITYTable.ENDACTIVITYRow, relation As ModelRelation)
            MyBase.New("QUVI_ENDACTIVITY", parentRow, relation)    ' Model View name is the parent name + Table Name

        End Sub


        ' method 'CreateColumns'
        Protected Overrides Sub CreateColumns()
            ' The table is looked up under the key "ENDACTIVITY", the name both table constructors
            ' pass to the base. If that entry is not an ENDACTIVITYTable, this CType throws before
            ' any view column is created.
            Dim mt As ENDACTIVITYTable = CType(_tables.Value("ENDACTIVITY"), ENDACTIVITYTable)

            ' Each view column is named "ENDACTIVITY_" plus the table column name and is bound to
            ' the matching column of mt. It has no value converter, and Nothing is passed as a
            ' String for the last argument. It is then added to Columns right away, so Columns
            ' follows the same order as these assignments.
            _ENDACTIVITY_VALUEColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE", mt.VALUEColumn, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUEColumn)

            _ENDACTIVITY_VALUEFICColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEFIC", mt.VALUEFICColumn, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUEFICColumn)

            _ENDACTIVITY_VALUEQMODEColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEQMODE", mt.VALUEQMODEColumn, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUEQMODEColumn)


            ' Same pattern as the columns above: the view column wraps mt.VALUEINFOCONDPARAMColumn
            ' with no converter.
            _ENDACTIVITY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUEINFOCONDPARAMColumn)

            ' This wraps VALUEDB. The row view shows this column under the display name
            ' "ENDACTIVITY", not under its own name.
            _ENDACTIVITY_VALUEDBColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEDB", mt.VALUEDBColumn, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUEDBColumn)

            ' VALUE1 through VALUE5 are wrapped the same way. Their "ColFunction" extended
            ' property stays on the table columns, not on these view columns.
            _ENDACTIVITY_VALUE1Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE1", mt.VALUE1Column, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUE1Column)

            _ENDACTIVITY_VALUE2Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE2", mt.VALUE2Column, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUE2Column)

            _ENDACTIVITY_VALUE3Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE3", mt.VALUE3Column, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUE3Column)

            _ENDACTIVITY_VALUE4Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE4", mt.VALUE4Column, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUE4Column)

            ' This is the last view column. After this line, all ten protected fields used by the
            ' row view are set.
            _ENDACTIVITY_VALUE5Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE5", mt.VALUE5Column, CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing, String))
            Columns.Add(_ENDACTIVITY_VALUE5Column)

        End Sub

        ' Exposed columns
        Public ReadOnly Property ENDACTIVITY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                ' Like every accessor below, this returns the protected field as it is, and gives
                ' Nothing if CreateColumns has not run yet.
                Return Me._ENDACTIVITY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property ENDACTIVITY_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return Me._ENDACTIVITY_VALUE5Column
            End Get
        End Property


        ''' <summary>
        ''' The inner row is cast to ENDACTIVITYRow, so only rows of this table can be wrapped. Any
        ''' other row type throws InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New ENDACTIVITYRowView(Me, CType(innerRow, ENDACTIVITYTable.ENDACTIVITYRow))
        End Function

        ''' <summary>
        ''' This reports the row view class that NewRow(innerRow) creates, not the table row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ENDACTIVITYRowView)
            End Get
        End Property

        '  Model View RowView
        Partial Public Class ENDACTIVITYRowView
            Inherits ModelRowView


            ''' <summary>
            ''' DisplayName sets the label that System.ComponentModel consumers show for the
            ''' property. For ENDACTIVITY_VALUE that label is "ENDACTIVITY_DESC" rather than the
            ''' property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ENDACTIVITY_DESC")>
            Public Property ENDACTIVITY_VALUE() As String
                Get
                    ' This reads through the view column field, which CreateColumns bound to the
                    ' table's VALUEColumn. _container is cast to ENDACTIVITYView on each get and
                    ' set.
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Most of the remaining properties are labeled with the bare table column name, for
            ''' example "VALUEFIC" rather than "ENDACTIVITY_VALUEFIC".
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property ENDACTIVITY_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property ENDACTIVITY_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property ENDACTIVITY_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Unlike its siblings, this property is labeled "ENDACTIVITY" rather than "VALUEDB".
            ''' </summary>
            <System.ComponentModel.DisplayName("ENDACTIVITY")>
            Public Property ENDACTIVITY_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 through VALUE5 follow the plain pattern: the label is the table column name,
            ''' and access goes through the matching protected view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUE1")>
            Public Property ENDACTIVITY_VALUE1() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE2")>
            Public Property ENDACTIVITY_VALUE2() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE3")>
            Public Property ENDACTIVITY_VALUE3() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE4")>
            Public Property ENDACTIVITY_VALUE4() As String
                Get
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE4Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE5")>
            Public Property ENDACTIVITY_VALUE5() As String
                Get
                    ' As with every property here, reading before CreateColumns has run passes a
                    ' Nothing column to the base Get.
                    Return [Get](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE5Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(MyBase._container, ENDACTIVITYView)._ENDACTIVITY_VALUE5Column, value)
                End Set
            End Property


        End Class
    End Class

End Namespace

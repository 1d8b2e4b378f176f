' Defines a view over a table named "DOVEID", nested inside a class that carries that table's
' storage and row types. The table declares key columns (PKEY, REFPKEY, IDX) and six value
' columns. The outer view republishes only the six value columns under "DOVEID_" names, each tied
' to its table column. CreateView picks a view constructor by the runtime type of the parent row.
' Rows and row views read and write through the columns of their container, so both depend on that
' container being of the expected type. Rows made by the table's NewRow get their primary key from
' their RowIdentifier.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.DOVE


    ''' <summary>
    ''' The view exposes six DOVEID_ columns over the DOVEID table. Its five constructors differ
    ''' only in what the view is attached to: the table itself, a DOVEST02 row, or a DOVEID row,
    ''' each as a row view or a raw row.
    ''' </summary>
    Public Class DOVEIDView
        Inherits ObroFen.Data.Specialized.ModelView

        'Contained Columns
        Protected _DOVEID_VALUEColumn As ModelColumn(Of String, String)
        Protected _DOVEID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DOVEID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DOVEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DOVEID_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the only Date-typed view column. Its table counterpart defaults to Date.MinValue
        ''' and is tagged "DOCDATE" in AddColumns.
        ''' </summary>
        Protected _DOVEID_VALUE1Column As ModelColumn(Of Date, Date)

        ''' <summary>
        ''' Construtor utilizado para criar de um ModelTable
        ''' </summary>
        ''' <param name="mt"></param>
        Public Sub New(mt As DOVEIDView.DOVEIDTable)
            ' Every constructor passes the same name "DOVEST02_DOVEID", so the view's name does
            ' not show which kind of parent it was built from.
            MyBase.New("DOVEST02_DOVEID", mt)
        End Sub

        ''' <summary>
        ''' Construtor utilizado para criar de um ModelRowGen
        ''' </summary>
        ''' <param name="parentRow"></param>
        Public Sub New(parentRow As DOVEST02View.DOVEST02RowView, relation As ModelRelation)
            ' CreateView chooses this overload when the parent row is a DOVEST02RowView. The
            ' relation links the parent row to the DOVEID rows.
            MyBase.New("DOVEST02_DOVEID", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Construtor utilizado para criar de um ModelRowGenTable
        ''' </summary>
        ''' <param name="parentRow"></param>
        Public Sub New(parentRow As DOVEST02View.DOVEST02Table.DOVEST02Row, relation As ModelRelation)
            ' CreateView chooses this overload when the parent is a raw DOVEST02Row rather than
            ' its row view.
            MyBase.New("DOVEST02_DOVEID", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Construtor utilizado para criar de um ModelRowGen
        ''' </summary>
        ''' <param name="parentRow"></param>
        Public Sub New(parentRow As DOVEIDView.DOVEIDRowView, relation As ModelRelation)
            ' With this overload, a DOVEID row view can act as the parent of another DOVEID view,
            ' through the given relation.
            MyBase.New("DOVEST02_DOVEID", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Construtor utilizado para criar de um ModelRowGenTable
        ''' </summary>
        ''' <param name="parentRow"></param>
        Public Sub New(parentRow As DOVEIDView.DOVEIDTable.DOVEIDRow, relation As ModelRelation)
            ' This is the raw-row counterpart of the previous overload, chosen by CreateView for a
            ' DOVEIDRow parent.
            MyBase.New("DOVEST02_DOVEID", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Method redefined in each implementation class
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The entry stored under key "DOVEID" must be a DOVEIDTable, or CType throws
            ' InvalidCastException. Each view column pairs a prefixed name with the table column
            ' it maps, for example "DOVEID_VALUE" over VALUEColumn.
            With CType(_tables("DOVEID"), DOVEIDView.DOVEIDTable)
                'DOVEID_VALUE
                _DOVEID_VALUEColumn = New ModelColumn(Of String, String)("DOVEID_VALUE", .VALUEColumn)
                ' The order of these Add calls sets the view's column order: VALUE, VALUEFIC,
                ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, VALUE1. PKEY, REFPKEY and IDX get no
                ' view column.
                Me.Columns.Add(_DOVEID_VALUEColumn)

                'DOVEID_VALUEFIC
                _DOVEID_VALUEFICColumn = New ModelColumn(Of String, String)("DOVEID_VALUEFIC", .VALUEFICColumn)
                Me.Columns.Add(_DOVEID_VALUEFICColumn)

                'DOVEID_VALUEQMODE
                _DOVEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOVEID_VALUEQMODE", .VALUEQMODEColumn)
                Me.Columns.Add(_DOVEID_VALUEQMODEColumn)

                'DOVEID_VALUEINFOCONDPARAMColumn
                _DOVEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOVEID_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(_DOVEID_VALUEINFOCONDPARAMColumn)

                'DOVEID_VALUEDBColumn
                _DOVEID_VALUEDBColumn = New ModelColumn(Of String, String)("DOVEID_VALUEDB", .VALUEDBColumn)
                Me.Columns.Add(_DOVEID_VALUEDBColumn)

                'DOVEID_VALUE1Column
                _DOVEID_VALUE1Column = New ModelColumn(Of Date, Date)("DOVEID_VALUE1", .VALUE1Column)
                Me.Columns.Add(_DOVEID_VALUE1Column)

            End With

        End Sub

        'Columns 
        ''' <summary>
        ''' Column DOVEID_VALUE
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property DOVEID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                ' This property and the five below it return the field that CreateColumns filled,
                ' or Nothing if it has not run.
                Return _DOVEID_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Column DOVEID_VALUEFIC
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property DOVEID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEID_VALUEFICColumn
            End Get
        End Property

        ''' <summary>
        ''' Column DOVEID_VALUEQMODE
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property DOVEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Column DOVEID_VALUEINFOCONDPARAM
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property DOVEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Column DOVEID_VALUEDB
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property DOVEID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Column DOVEID_VALUE1
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property DOVEID_VALUE1Column() As ModelColumn(Of Date, Date)
            Get
                Return _DOVEID_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' Method redefined in each implementation class
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The CType means innerRow must be a DOVEIDRow, otherwise an InvalidCastException
            ' follows. The wrapped row is then read through this view's DOVEID_ columns.
            Return New DOVEIDView.DOVEIDRowView(Me, CType(innerRow, DOVEIDView.DOVEIDTable.DOVEIDRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' The type reported here is the type NewRow creates, so code that checks RowType
                ' gets the same class the view produces.
                Return GetType(DOVEIDView.DOVEIDRowView)
            End Get
        End Property


        'Table Class
        Public Class DOVEIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These columns are ReadOnly fields, set only in the two constructors. AddColumns
            ''' registers them with the table.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)           'VALUE - VALRDAIDType SHORTDESC
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)        'VALUEFIC
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)      'VALUEQMODE
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)  'VALUEINFOCONDPARAM
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)     'VALUEDB
            Public ReadOnly VALUE1Column As ModelColumn(Of Date)        'VALUE1 date

            'Level 0 table, cannot have a "parentTable" parameter
            Protected Sub New()
                ' Only the parentless constructor is Protected. Clone uses it to build a blank
                ' table of the same shape.
                MyBase.New("DOVEID")

                ' IsPKey marks PKEY as the key column. InitRow later writes each new row's
                ' RowIdentifier into the table's PrimaryKeyColumn.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                ' IDX is given an explicit default of 0 and VALUE1 gets Date.MinValue. The string
                ' columns are created without a default argument.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                VALUE1Column = New ModelColumn(Of Date)("VALUE1", Date.MinValue)

                ' AddColumns adds the column fields, so it has to run after every field is
                ' assigned; calling it earlier would add Nothing entries. InitClass runs last,
                ' once the columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor repeats the column setup of the protected one with a DOVEST02Table
            ''' parent. A column added to one constructor must also be added to the other, or the
            ''' two forms of the table will differ.
            ''' </summary>
            Public Sub New(parentTable As DOVEST02View.DOVEST02Table)
                MyBase.New("DOVEID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                VALUE1Column = New ModelColumn(Of Date)("VALUE1", Date.MinValue)

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The fresh table comes from the parentless constructor, so the object handed to
                ' InitClone is built without a parent table.
                Return InitClone(New DOVEIDView.DOVEIDTable())
            End Function

            Protected Sub AddColumns()
                ' The Add order fixes the table's column order: PKEY, REFPKEY, IDX, the five
                ' string value columns, then VALUE1.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)

                Columns.Add(IDXColumn)

                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

                Columns.Add(VALUE1Column)
                ' Of the columns here, only VALUE1 gets a "ColFunction" extended property. The
                ' column is already in the collection when the tag is set.
                VALUE1Column.ExtendedProperties("ColFunction") = "DOCDATE"
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' With no parent row, the view is built over this table directly, through the
                ' constructor that takes a DOVEIDTable.
                If parentRow Is Nothing Then
                    Return New DOVEIDView(Me)
                ElseIf TypeOf (parentRow) Is DOVEST02View.DOVEST02RowView Then
                    Return New DOVEIDView(CType(parentRow, DOVEST02View.DOVEST02RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEST02View.DOVEST02Table.DOVEST02Row Then
                    Return New DOVEIDView(CType(parentRow, DOVEST02View.DOVEST02Table.DOVEST02Row), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEIDView.DOVEIDRowView Then
                    Return New DOVEIDView(CType(parentRow, DOVEIDView.DOVEIDRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEIDView.DOVEIDTable.DOVEIDRow Then
                    Return New DOVEIDView(CType(parentRow, DOVEIDView.DOVEIDTable.DOVEIDRow), parentRelation)
                Else
                    ' A parent row of any other type is handed to the base implementation
                    ' unchanged, along with the relation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            'Aqui é criado o "default new row" para que o campo PKEY receba o valor do RowIdentifier ao ser criada
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Each row made by NewRow therefore has its key set to its RowIdentifier before
                ' any other field is written. A row built directly with New DOVEIDRow skips this
                ' step.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is built first and then passed through InitRow, so the key assignment
                ' happens before the caller gets the row.
                Return InitRow(New DOVEIDView.DOVEIDTable.DOVEIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DOVEIDView.DOVEIDTable.DOVEIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The table reports FirstLevelTables as its kind.
                    Return enumTableKind.FirstLevelTables
                End Get
            End Property

            'Row Class
            Public Class DOVEIDRow
                Inherits ObroFen.Data.ModelRow

                'Os Table e Columns são obtidos indiretamente de Row

                Public Sub New(table As DOVEIDView.DOVEIDTable)
                    MyBase.New(table)
                End Sub

                'Name Properties
                Public Property PKEY As String
                    Get
                        ' Every property casts _container to DOVEIDTable to find its column. The
                        ' row only works inside a DOVEIDTable, or the cast throws.
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' REFPKEY is read and written like any other column. Nothing in this class
                        ' fills it in automatically.
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is stored as Integer, and its column was declared with a default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE and the string properties below go to the table's own columns, not to the
                ''' view's DOVEID_ columns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 is the Date field, and its column was declared with Date.MinValue as the
                ''' default.
                ''' </summary>
                Public Property VALUE1 As Date
                    Get
                        Return Me.Get(CType(_container, DOVEIDView.DOVEIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(CType(_container, DOVEIDView.DOVEIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        'RowView Class
        Public Class DOVEIDRowView
            Inherits ModelRowView


            ''' <summary>
            ''' The DisplayName attribute gives the label that System.ComponentModel consumers such
            ''' as data binding and property grids show. Here the label is "DOVEID_DESC", not the
            ''' property name.
            ''' </summary>
            <DisplayName("DOVEID_DESC")>
            Public Property DOVEID_VALUE As String
                Get
                    ' Row view properties reach the data through the view's DOVEID_ columns, which
                    ' CreateColumns tied to the table columns. _container must be a DOVEIDView for
                    ' this cast to succeed.
                    Return Me.Get(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property DOVEID_VALUEFIC As String
                Get
                    ' This property reads the table's VALUEFIC through the DOVEID_VALUEFIC view
                    ' column, under a label that omits the prefix.
                    Return Me.Get(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property DOVEID_VALUEQMODE As String
                Get
                    ' Like the others, it goes through the view column, so its value depends on
                    ' CreateColumns having assigned DOVEID_VALUEQMODEColumn.
                    Return Me.Get(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property DOVEID_VALUEINFOCONDPARAM As String
                Get
                    ' The getter and setter use the view column created over
                    ' VALUEINFOCONDPARAMColumn.
                    Return Me.Get(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property takes the bare label "DOVEID", unlike DOVEID_VALUE, which is labelled
            ''' "DOVEID_DESC".
            ''' </summary>
            <DisplayName("DOVEID")>
            Public Property DOVEID_VALUEDB As String
                Get
                    ' The value comes from the table's VALUEDB column, reached through the
                    ' DOVEID_VALUEDB view column.
                    Return Me.Get(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DOVEIDView).DOVEID_VALUEDBColumn, value)
                End Set
            End Property


            <DisplayName("VALUE1")>
            Public Property DOVEID_VALUE1 As Date
                Get
                    ' The Date value passes through the Date-typed view column that CreateColumns
                    ' created over VALUE1Column.
                    Return Me.Get(Of Date)(CType(_container, DOVEIDView).DOVEID_VALUE1Column)
                End Get
                Set(ByVal value As Date)
                    ' Writing here goes through the view column to the row's VALUE1 field, which
                    ' carries the "DOCDATE" tag at table level.
                    Me.Set(Of Date)(CType(_container, DOVEIDView).DOVEID_VALUE1Column, value)
                End Set
            End Property

        End Class

    End Class

End Namespace

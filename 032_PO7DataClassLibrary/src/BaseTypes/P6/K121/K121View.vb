' Defines a typed data model for one kind of record: a view class that wraps a sixteen-column
' string table, and two child tables that each hold one string value per parent row. K121View gets
' its table by name in CreateColumns, builds one K121_-prefixed view column for each table column,
' and wraps every table row in a K121RowView whose properties read and write through those view
' columns. K121Table's document constructor registers its columns, then builds both child tables,
' then relates its PKEY to each child's REFPKEY, and only then calls InitClass. That order matters
' because each relation looks up a child column by table name. K121Row adds LastModifiedBy and
' Author, which read or write a child row found by the parent's PKEY, or create one if none
' exists, so reading them can add rows.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.K121

    ''' <summary>
    ''' Presents K121Table through prefixed view columns, so bound controls see names such as
    ''' K121_PKEY while the stored values stay in the underlying table columns.
    ''' </summary>
    Public Class K121View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column fields"
        ''' <summary>
        ''' Each view column field below is assigned only in CreateColumns, so it and its matching
        ''' public property are Nothing until that method has run.
        ''' </summary>
        Protected _K121_BESCHREIBUNGEL01Column As ModelColumn(Of String, String)
        Protected _K121_BESCHREIBUNGEL02Column As ModelColumn(Of String, String)
        Protected _K121_BESCHREIBUNGEL03Column As ModelColumn(Of String, String)
        Protected _K121_BESCHREIBUNGEL04Column As ModelColumn(Of String, String)
        Protected _K121_BESCHREIBUNGEL05Column As ModelColumn(Of String, String)
        Protected _K121_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps the table's key column. K121_PKEY on a row view therefore reads and writes the
        ''' same value as K121Row.PKEY.
        ''' </summary>
        Protected _K121_PKEYColumn As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRID1Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRID2Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRID3Column As ModelColumn(Of String, String)
        Protected _K121_RT_FIPASPRID4Column As ModelColumn(Of String, String)
        Protected _K121_SPRSLK009Column As ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Builds a fresh K121Table for the document, so two views built this way on the same
        ''' document do not share a table or its child tables.
        ''' </summary>
        Public Sub New(document As K121Document)
            Me.New(New K121Table(document))

        End Sub

        ''' <summary>
        ''' Registers the table under the name "K121". CreateColumns later uses that same key in
        ''' _tables to get the table back, so the two strings must stay equal.
        ''' </summary>
        Public Sub New(mt As K121Table)
            MyBase.New("K121", mt)
        End Sub

        ''' <summary>
        ''' Builds the view from a parent row view and a relation. The base class gets the same
        ''' "K121" name so that CreateColumns can still find the table.
        ''' </summary>
        Public Sub New(parentRow As K121RowView, relation As ModelRelation)
            MyBase.New("K121", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row view overload, but it takes the raw table row as the parent instead of
        ''' its view wrapper.
        ''' </summary>
        Public Sub New(parentRow As K121Table.K121Row, relation As ModelRelation)
            MyBase.New("K121", parentRow, relation)
        End Sub

#Region "CreateColumns"
        ''' <summary>
        ''' Builds one view column for each of the sixteen table columns and adds it to the view's
        ''' column list, in alphabetical order rather than the table's order. A new table column
        ''' only shows through the view, and through K121RowView, once a matching field, view column
        ''' and property exist here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Looks the table up under the name given to the base constructor. The CType throws if
            ' whatever is stored under "K121" is not a K121Table.
            Dim dynTable As K121Table = CType(_tables.Value("K121"), K121Table)
            ' Each view column gets the prefixed name as its own name and the table column it
            ' wraps. The two trailing Nothing arguments are passed the same way for all sixteen
            ' columns.
            _K121_BESCHREIBUNGEL01Column = New ModelColumn(Of String, String)("K121_BESCHREIBUNGEL01", dynTable.BESCHREIBUNGEL01Column, Nothing, Nothing)
            Columns.Add(_K121_BESCHREIBUNGEL01Column)
            _K121_BESCHREIBUNGEL02Column = New ModelColumn(Of String, String)("K121_BESCHREIBUNGEL02", dynTable.BESCHREIBUNGEL02Column, Nothing, Nothing)
            Columns.Add(_K121_BESCHREIBUNGEL02Column)
            _K121_BESCHREIBUNGEL03Column = New ModelColumn(Of String, String)("K121_BESCHREIBUNGEL03", dynTable.BESCHREIBUNGEL03Column, Nothing, Nothing)
            Columns.Add(_K121_BESCHREIBUNGEL03Column)
            _K121_BESCHREIBUNGEL04Column = New ModelColumn(Of String, String)("K121_BESCHREIBUNGEL04", dynTable.BESCHREIBUNGEL04Column, Nothing, Nothing)
            Columns.Add(_K121_BESCHREIBUNGEL04Column)
            _K121_BESCHREIBUNGEL05Column = New ModelColumn(Of String, String)("K121_BESCHREIBUNGEL05", dynTable.BESCHREIBUNGEL05Column, Nothing, Nothing)
            Columns.Add(_K121_BESCHREIBUNGEL05Column)
            _K121_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K121_BEZEICHNUNG", dynTable.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_K121_BEZEICHNUNGColumn)
            ' The key column is wrapped the same way as the data columns; nothing here marks the
            ' view column as a key.
            _K121_PKEYColumn = New ModelColumn(Of String, String)("K121_PKEY", dynTable.PKEYColumn, Nothing, Nothing)
            Columns.Add(_K121_PKEYColumn)
            _K121_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRBEZEICHNUNG1", dynTable.RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRBEZEICHNUNG1Column)
            _K121_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRBEZEICHNUNG2", dynTable.RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRBEZEICHNUNG2Column)
            _K121_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRBEZEICHNUNG3", dynTable.RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRBEZEICHNUNG3Column)
            _K121_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRBEZEICHNUNG4", dynTable.RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRBEZEICHNUNG4Column)
            _K121_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRID1", dynTable.RT_FIPASPRID1Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRID1Column)
            _K121_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRID2", dynTable.RT_FIPASPRID2Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRID2Column)
            _K121_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRID3", dynTable.RT_FIPASPRID3Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRID3Column)
            _K121_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("K121_RT_FIPASPRID4", dynTable.RT_FIPASPRID4Column, Nothing, Nothing)
            Columns.Add(_K121_RT_FIPASPRID4Column)
            ' Last of the sixteen. Its field and property below follow the same pattern as the
            ' rest.
            _K121_SPRSLK009Column = New ModelColumn(Of String, String)("K121_SPRSLK009", dynTable.SPRSLK009Column, Nothing, Nothing)
            Columns.Add(_K121_SPRSLK009Column)

        End Sub
#End Region

#Region "Column properties"
        ''' <summary>
        ''' Read-only access to the wrapped column. K121RowView casts it to ModelColumn(Of String)
        ''' on every get and set.
        ''' </summary>
        Public ReadOnly Property K121_BESCHREIBUNGEL01Column As ModelColumn(Of String, String)
            Get
                Return _K121_BESCHREIBUNGEL01Column
            End Get

        End Property


        Public ReadOnly Property K121_BESCHREIBUNGEL02Column As ModelColumn(Of String, String)
            Get
                Return _K121_BESCHREIBUNGEL02Column
            End Get

        End Property


        Public ReadOnly Property K121_BESCHREIBUNGEL03Column As ModelColumn(Of String, String)
            Get
                Return _K121_BESCHREIBUNGEL03Column
            End Get

        End Property


        Public ReadOnly Property K121_BESCHREIBUNGEL04Column As ModelColumn(Of String, String)
            Get
                Return _K121_BESCHREIBUNGEL04Column
            End Get

        End Property


        Public ReadOnly Property K121_BESCHREIBUNGEL05Column As ModelColumn(Of String, String)
            Get
                Return _K121_BESCHREIBUNGEL05Column
            End Get

        End Property


        Public ReadOnly Property K121_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K121_BEZEICHNUNGColumn
            End Get

        End Property


        ''' <summary>
        ''' K121RowView.K121_PKEY uses this property; it returns Nothing if CreateColumns has not
        ''' yet run.
        ''' </summary>
        Public ReadOnly Property K121_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K121_PKEYColumn
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRBEZEICHNUNG1Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRBEZEICHNUNG2Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRBEZEICHNUNG3Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRBEZEICHNUNG4Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRID1Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRID1Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRID2Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRID2Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRID3Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRID3Column
            End Get

        End Property


        Public ReadOnly Property K121_RT_FIPASPRID4Column As ModelColumn(Of String, String)
            Get
                Return _K121_RT_FIPASPRID4Column
            End Get

        End Property


        ''' <summary>
        ''' Last column accessor; the row view's K121_SPRSLK009 reads through it.
        ''' </summary>
        Public ReadOnly Property K121_SPRSLK009Column As ModelColumn(Of String, String)
            Get
                Return _K121_SPRSLK009Column
            End Get

        End Property
#End Region
        ''' <summary>
        ''' Called with a table row that is to be shown in this view. The CType throws
        ''' InvalidCastException if that row is not a K121Row, so only rows of K121Table can be
        ''' wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New K121RowView(Me, CType(innerRow, K121Table.K121Row))
        End Function

        ''' <summary>
        ''' Tells the base view which class wraps its rows; this must match the type that NewRow
        ''' creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K121RowView)
            End Get
        End Property


        ''' <summary>
        ''' Stores the actual values. It holds sixteen string columns, can create its two child
        ''' tables, and hands out K121Row instances whose keys come from InitRow.
        ''' </summary>
        Public Class K121Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
            ''' <summary>
            ''' Used only by Clone. It registers the columns and calls InitClass, but does not
            ''' create child tables or relations, so InitClone starts from a bare copy of the column
            ''' layout.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K121")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' The full setup path. The columns go in first, then the child tables, then the
            ''' relations, and InitClass runs last, once everything it might rely on exists.
            ''' </summary>
            Public Sub New(document As K121Document)
                MyBase.New("K121", document)
                ' The column fields are already set at this point: VB runs instance field
                ' initializers right after MyBase.New, before the rest of the constructor body.
                AddColumns()

                ' Must run before the CreateRelation calls. Column("USERDATAENIDBER", "REFPKEY")
                ' resolves the child column by table name, which is possible only after the child
                ' tables have been built with this table as their parent.
                CreateChildTables()
                ' Links this table's PKEY to each USERDATAENIDBER row's REFPKEY.
                ' K121Row.USERDATAENIDBER_Row relies on the same pairing when it looks up the
                ' index on REFPKEY.
                CreateRelation("K121_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("K121_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                ' Runs after the relations exist, unlike the protected constructor, where no
                ' relations are created before InitClass.
                InitClass()

            End Sub
            ''' <summary>
            ''' Produces a copy through the parameterless constructor, so the clone has the columns
            ''' and whatever InitClone copies, but no child tables of its own from this code.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K121Table())
            End Function
#End Region


#Region "Add ColumnList"
            ''' <summary>
            ''' The order in which columns are added here is the table's column order, and it
            ''' differs from the alphabetical order of the view's CreateColumns. Every column
            ''' declared in the Table columns region must appear here or it is not part of the
            ''' table.
            ''' </summary>
            Protected Sub AddColumns()
                ' The key column comes first; InitRow writes the initial key into PrimaryKeyColumn
                ' for every new row.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(SPRSLK009Column)
                Columns.Add(BESCHREIBUNGEL01Column)
                Columns.Add(BESCHREIBUNGEL02Column)
                Columns.Add(BESCHREIBUNGEL03Column)
                Columns.Add(BESCHREIBUNGEL04Column)
                Columns.Add(BESCHREIBUNGEL05Column)
                Columns.Add(RT_FIPASPRID1Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
                Columns.Add(RT_FIPASPRID2Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
                Columns.Add(RT_FIPASPRID3Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
                Columns.Add(RT_FIPASPRID4Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)

            End Sub
#End Region

            ''' <summary>
            ''' Creates one instance of each child table and passes Me as the parent. The results
            ''' are kept only in locals, so any link to this table comes from the child constructors
            ''' receiving Me. Overridable so that a derived table can build a different set of
            ''' children, but the relations in the constructor still expect both of these names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' The table names "USERDATAENIDBER" and "USERDATZUIDBER" set in the child
                ' constructors are the names used by CreateRelation and by
                ' GetSafeChildTableProperties in K121Row.
                Dim dynUSERDATAENIDBERTable = New K121View.USERDATAENIDBERTable(Me)
                Dim dynUSERDATZUIDBERTable = New K121View.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a new view over this table. The parentRelation and parentRow arguments play
            ''' no part in the result.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K121View(Me)
            End Function

            ''' <summary>
            ''' Called by NewRow on every new row. It stamps the key column with
            ''' initialPrimaryKeyValue instead of the row's own identifier, which is what the child
            ''' tables use.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a K121Row on this table and runs it through InitRow before returning it. The
            ''' row is not added to the table here; callers add it themselves.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K121Row(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates so that the base table and K121View.NewRow
            ''' agree on the row type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K121Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a base-data table, while both child tables report SubData.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.BaseData
                End Get
            End Property


#Region "Table columns"
            ''' <summary>
            ''' The only column flagged as the key. Child rows point to its value through their
            ''' REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
            ''' <summary>
            ''' Declared like the others as a plain string column. AddColumns places it third in the
            ''' table order, although it comes last in the view.
            ''' </summary>
            Public ReadOnly SPRSLK009Column As New ModelColumn(Of String)("SPRSLK009")
            Public ReadOnly BESCHREIBUNGEL01Column As New ModelColumn(Of String)("BESCHREIBUNGEL01")
            Public ReadOnly BESCHREIBUNGEL02Column As New ModelColumn(Of String)("BESCHREIBUNGEL02")
            Public ReadOnly BESCHREIBUNGEL03Column As New ModelColumn(Of String)("BESCHREIBUNGEL03")
            Public ReadOnly BESCHREIBUNGEL04Column As New ModelColumn(Of String)("BESCHREIBUNGEL04")
            Public ReadOnly BESCHREIBUNGEL05Column As New ModelColumn(Of String)("BESCHREIBUNGEL05")
            ''' <summary>
            ''' The ID and BEZEICHNUNG columns are numbered 1 to 4 and added in pairs, ID before
            ''' BEZEICHNUNG, by AddColumns.
            ''' </summary>
            Public ReadOnly RT_FIPASPRID1Column As New ModelColumn(Of String)("RT_FIPASPRID1")
            Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1")
            Public ReadOnly RT_FIPASPRID2Column As New ModelColumn(Of String)("RT_FIPASPRID2")
            Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2")
            Public ReadOnly RT_FIPASPRID3Column As New ModelColumn(Of String)("RT_FIPASPRID3")
            Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3")
            Public ReadOnly RT_FIPASPRID4Column As New ModelColumn(Of String)("RT_FIPASPRID4")
            Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4")

#End Region

#Region "Table row class"
            ''' <summary>
            ''' Typed access to one K121Table row. It also reaches the row's single child row in
            ''' each child table, creating that child row the first time it is needed.
            ''' </summary>
            Public Class K121Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row belongs to the table passed in here; every property below casts _container
                ''' back to K121Table to find its column.
                ''' </summary>
                Public Sub New(table As K121Table)
                    MyBase.New(table)

                End Sub

#Region "Column properties"
                ''' <summary>
                ''' Reading or writing goes through the table's PKEYColumn. Changing it after child
                ''' rows exist breaks the REFPKEY match that the child row properties search on.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The CType fails if _container is not a K121Table, so these properties
                        ' work only on rows created by a K121Table.
                        Return [Get](CType(_container, K121Table).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, K121Table).BEZEICHNUNGColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as PKEY: the getter and setter pass the table's column field to the
                ''' base [Get] and [Set].
                ''' </summary>
                Public Property SPRSLK009 As String
                    Get
                        Return [Get](CType(_container, K121Table).SPRSLK009Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).SPRSLK009Column, value)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL01 As String
                    Get
                        Return [Get](CType(_container, K121Table).BESCHREIBUNGEL01Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).BESCHREIBUNGEL01Column, value)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL02 As String
                    Get
                        Return [Get](CType(_container, K121Table).BESCHREIBUNGEL02Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).BESCHREIBUNGEL02Column, value)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL03 As String
                    Get
                        Return [Get](CType(_container, K121Table).BESCHREIBUNGEL03Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).BESCHREIBUNGEL03Column, value)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL04 As String
                    Get
                        Return [Get](CType(_container, K121Table).BESCHREIBUNGEL04Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).BESCHREIBUNGEL04Column, value)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL05 As String
                    Get
                        Return [Get](CType(_container, K121Table).BESCHREIBUNGEL05Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).BESCHREIBUNGEL05Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' The four numbered ID columns and their BEZEICHNUNG partners are independent
                ''' string columns; nothing in this class keeps each pair consistent.
                ''' </summary>
                Public Property RT_FIPASPRID1 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRID1Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRID1Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG1 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG1Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG1Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRID2 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRID2Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRID2Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG2 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG2Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG2Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRID3 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRID3Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRID3Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG3 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG3Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG3Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRID4 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRID4Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRID4Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG4 As String
                    Get
                        Return [Get](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG4Column)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, K121Table).RT_FIPASPRBEZEICHNUNG4Column, value)
                    End Set
                End Property


#End Region

#Region "Child properties"
                ''' <summary>
                ''' Get-or-create. It returns the first USERDATAENIDBER row whose REFPKEY equals
                ''' this row's PKEY. If none exists it adds one, so even reading this property can
                ''' change the child table.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Fetches the child table registered under "USERDATAENIDBER". The CType
                        ' throws if that name is bound to a different table type.
                        Dim t As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Looks up rows by the REFPKEY index instead of scanning the table. For
                        ' example, a parent with PKEY "A1" gets every child row whose REFPKEY is
                        ' "A1".
                        Dim l_childRs As ModelRowCollection = (CType(t, USERDATAENIDBERTable).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY))
                        ' An empty result means this parent has no child row yet. The branch below
                        ' creates exactly one, so the next read finds it.
                        If l_childRs.Count = 0 Then
                            ' NewRow runs the child table's InitRow, which first sets the key to
                            ' the row identifier; that value is replaced just below.
                            Dim dataRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Format "N" gives 32 hexadecimal digits with no hyphens, so each
                            ' created child row gets a new key that is independent of
                            ' RowIdentifier.
                            dataRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Ties the child to this parent. Later lookups through the REFPKEY
                            ' index find it by this value.
                            dataRow.REFPKEY = PKEY


                            ' The row is added before it is returned, so the index used in the
                            ' lookup above can find it on the next call.
                            t.AddRow(dataRow)
                            Return dataRow
                        Else
                            ' When several child rows share this PKEY, only the first one in the
                            ' index result is used; the others are never read or written through
                            ' these properties.
                            Return CType(l_childRs(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' Stored in the VALUEDB column of the USERDATAENIDBER child row. The getter may
                ''' create that row through USERDATAENIDBER_Row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Returns VALUEDB; a newly created child row returns whatever its table's
                        ' defaults leave in that column.
                        Return USERDATAENIDBER_Row.VALUEDB

                    End Get

                    Set(value As String)
                        ' Fetches the child row once and keeps it in dr, so the comparison and
                        ' both writes use the same row instead of repeating the index lookup.
                        Dim dr = USERDATAENIDBER_Row
                        ' Writes only when the compare helper reports the old and new values as
                        ' different. Setting the current value again therefore changes nothing,
                        ' and VALUE keeps its previous content.
                        If (Not CommonFunctions.Compare.String(dr.VALUEDB, value)) Then
                            ' VALUEDB and VALUE receive the same string. After this setter runs,
                            ' LastModifiedBy and LastModifiedBy_DESC return equal values until one
                            ' of the columns is changed directly.
                            dr.VALUEDB = value
                            dr.VALUE = value
                        End If

                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. It differs from LastModifiedBy only when VALUE
                ''' was set by some other path than the setter above.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE

                    End Get

                End Property

                ''' <summary>
                ''' Same get-or-create pattern as USERDATAENIDBER_Row, but on the "USERDATZUIDBER"
                ''' table, which is related to PKEY by the second CreateRelation call.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' The CType throws if the child table under this name is not a
                        ' USERDATZUIDBERTable.
                        Dim t As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim l_childRs As ModelRowCollection = (CType(t, USERDATZUIDBERTable).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY))
                        ' With no matching row, one is created with a new GUID key and this row's
                        ' PKEY as REFPKEY, then added and returned.
                        If l_childRs.Count = 0 Then
                            Dim dataRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            dataRow.PKEY = Guid.NewGuid().ToString("N")
                            dataRow.REFPKEY = PKEY


                            t.AddRow(dataRow)
                            Return dataRow
                        Else
                            Return CType(l_childRs(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Backed by VALUEDB of the USERDATZUIDBER child row, just as LastModifiedBy is
                ''' backed by the other child table.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB

                    End Get

                    Set(value As String)
                        ' Same single lookup, compare and double write as LastModifiedBy. An equal
                        ' value leaves both columns untouched.
                        Dim dr = USERDATZUIDBER_Row
                        If (Not CommonFunctions.Compare.String(dr.VALUEDB, value)) Then
                            dr.VALUEDB = value
                            dr.VALUE = value
                        End If

                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE column. Like LastModifiedBy_DESC, reading it can
                ''' create the child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE

                    End Get

                End Property

#End Region

            End Class
#End Region
        End Class
        ''' <summary>
        ''' Child table holding per-parent entries keyed by PKEY and linked to K121Table through
        ''' REFPKEY. Each entry has an integer IDX and paired ID and VALUE string columns.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Constructors"
            ''' <summary>
            ''' Used only by Clone. It gives a table with columns but no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' The constructor K121Table.CreateChildTables uses. It passes the parent to the base
            ''' class together with the name that the relations and child lookups expect.
            ''' </summary>
            Public Sub New(parentTable As K121Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()

                InitClass()

            End Sub
            ''' <summary>
            ''' Copies through the parameterless constructor, so the clone is not attached to any
            ''' parent table by this code.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function
#End Region


#Region "Add ColumnList"
            ''' <summary>
            ''' Registers all thirteen columns declared below. A column left out here is not part of
            ''' the table even though its field exists.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                ' IDX is the only integer column in this table; every other column holds a string.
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
#End Region

            ''' <summary>
            ''' Uses the row's own RowIdentifier as the initial key. K121Row replaces it with a GUID
            ''' string when it creates child rows itself.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row of this table's row class and runs InitRow on it; the caller still has
            ''' to add it, as K121Row does with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' SubData marks this as a child table, while its parent K121Table reports BaseData.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubData
                End Get
            End Property


#Region "Table columns"
            ''' <summary>
            ''' Flagged as the key column, so InitRow writes into it through PrimaryKeyColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY. The relation from K121Table and the index lookup in K121Row
            ''' both use this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' Declared as ModelColumn(Of Integer), so the IDX row property takes and returns
            ''' Integer, unlike every other column here.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

#Region "Table row class"
            ''' <summary>
            ''' Typed access to one child row. Every property casts _container to
            ''' USERDATAENIDBERTable, so it works only on rows that belong to that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)

                End Sub

#Region "Column properties"
                ''' <summary>
                ''' Own key of the child row. K121Row sets it to a GUID string when it creates the
                ''' row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent row's PKEY, or the parent's get-or-create lookup does not
                ''' find this row and creates another one.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer counterpart of the string properties; it reads and writes IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Display-side value; K121Row's setters write it together with VALUEDB and its
                ''' _DESC properties read it.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Value side that K121Row's LastModifiedBy reads and compares before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region

            End Class
#End Region
        End Class
        ''' <summary>
        ''' Second child table, with the same thirteen-column layout as USERDATAENIDBERTable.
        ''' K121Row uses it to back Author and Author_DESC.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Constructors"
            ''' <summary>
            ''' Clone-only constructor, with no parent table and no document.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Called from K121Table.CreateChildTables. It must keep the name "USERDATZUIDBER"
            ''' because the parent's relation and child lookup use that string.
            ''' </summary>
            Public Sub New(parentTable As K121Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()

                InitClass()

            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function
#End Region


#Region "Add ColumnList"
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
#End Region

            ''' <summary>
            ''' Starts each new row with RowIdentifier as its key, the same as the other child
            ''' table.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports SubData, like USERDATAENIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubData
                End Get
            End Property


#Region "Table columns"
            ''' <summary>
            ''' Key column of the second child table; K121Row fills it with a GUID string for rows
            ''' it creates.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

#Region "Table row class"
            ''' <summary>
            ''' Typed access to one USERDATZUIDBER row, through casts of _container to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)

                End Sub

#Region "Column properties"
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only integer property of this row class, backed by IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read, compared and written by K121Row.Author; VALUE receives the same string
                ''' whenever that setter writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region

            End Class
#End Region
        End Class


#Region "RowView class"
        Partial Public Class K121RowView
            Inherits ModelRowView

#Region "Column properties"
            ''' <summary>
            ''' K121RowView wraps one K121Row for the view. Each property reads and writes through
            ''' the view's prefixed column, and its DisplayName, from System.ComponentModel, gives
            ''' the unprefixed column name to designers and bound controls.
            ''' </summary>
            <DisplayName("BESCHREIBUNGEL01")>
            Public Property K121_BESCHREIBUNGEL01 As String
                Get
                    ' Casts _container to K121View to reach the view column, then to
                    ' ModelColumn(Of String) for the typed [Get]. Either cast throws if this row
                    ' view is not held by a K121View.
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL01Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes through the same cast view column that the getter reads, so the value
                    ' lands in the wrapped table column.
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL01Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHREIBUNGEL02")>
            Public Property K121_BESCHREIBUNGEL02 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL02Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL02Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHREIBUNGEL03")>
            Public Property K121_BESCHREIBUNGEL03 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL03Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL03Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHREIBUNGEL04")>
            Public Property K121_BESCHREIBUNGEL04 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL04Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL04Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHREIBUNGEL05")>
            Public Property K121_BESCHREIBUNGEL05 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL05Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_BESCHREIBUNGEL05Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property K121_BEZEICHNUNG As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes the key column for editing like any other field; a change here affects the
            ''' PKEY that K121Row's child lookups search for.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property K121_PKEY As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG1")>
            Public Property K121_RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG2")>
            Public Property K121_RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG3")>
            Public Property K121_RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG4")>
            Public Property K121_RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG4Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRBEZEICHNUNG4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID1")>
            Public Property K121_RT_FIPASPRID1 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID2")>
            Public Property K121_RT_FIPASPRID2 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID3")>
            Public Property K121_RT_FIPASPRID3 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID4")>
            Public Property K121_RT_FIPASPRID4 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID4Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_RT_FIPASPRID4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last column property. A new table column needs a field, a CreateColumns entry, a
            ''' view property and a property here before it can be reached through a row view.
            ''' </summary>
            <DisplayName("SPRSLK009")>
            Public Property K121_SPRSLK009 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, K121View).K121_SPRSLK009Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, K121View).K121_SPRSLK009Column, ModelColumn(Of String)), value)
                End Set
            End Property


#End Region

        End Class

#End Region
    End Class

End Namespace

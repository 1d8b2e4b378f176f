' Defines a typed in-memory model for K061 records, which have a string primary key, a BEZEICHNUNG
' text, four DATUM date columns and four USER text columns. K061Table owns the columns. When it is
' built with a document, it also creates two child tables, USERDATAENIDBER and USERDATZUIDBER, and
' two relations that link K061.PKEY to each child's REFPKEY. K061Row reads and writes those
' columns through typed properties. It also finds the first child row matching its PKEY, or
' creates one, and LastModifiedBy and Author read and write VALUEDB and VALUE on that row.
' K061View exposes the same table columns under K061_-prefixed names and wraps every table row in
' a K061RowView. The table constructor's order matters: create the columns, add them, create the
' child tables, create the relations, then call InitClass.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K061
    ''' <summary>
    ''' A view over K061Table that mirrors its ten columns under K061_-prefixed names and hands out
    ''' K061RowView wrappers for the underlying K061Row objects. Its columns exist only after the
    ''' base class has called CreateColumns.
    ''' </summary>
    Public Class K061View
        Inherits ObroFen.Data.Specialized.ModelView
#Region " Column references to the view "

        ''' <summary>
        ''' View-level column objects, one per table column, each paired with its source column in
        ''' CreateColumns. They stay Nothing until CreateColumns assigns them, and the public
        ''' properties below return these fields unchanged.
        ''' </summary>
        Protected _K061_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K061_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K061_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K061_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K061_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K061_PKEYColumn As ModelColumn(Of String, String)
        Protected _K061_USERÄN1Column As ModelColumn(Of String, String)
        Protected _K061_USERÄN2Column As ModelColumn(Of String, String)
        Protected _K061_USERÄN3Column As ModelColumn(Of String, String)
        Protected _K061_USERZUColumn As ModelColumn(Of String, String)

#End Region ' Column references to the view 

#Region " Ctor's "
        ''' <summary>
        ''' Builds a fresh K061Table attached to the given document, so its child tables and
        ''' relations exist. It then delegates to the table constructor, which means every view made
        ''' this way owns its own table.
        ''' </summary>
        Public Sub New(ByVal document As K061Document)
            Me.New(New K061Table(document))
        End Sub 'New

        ''' <summary>
        ''' Registers the table under the name "K061" with the base view. CreateColumns later
        ''' fetches it back by that exact name, so the two strings must stay identical.
        ''' </summary>
        Public Sub New(ByVal mt As K061Table)
            MyBase.New("K061", mt)
        End Sub 'New

        ''' <summary>
        ''' Builds the view as the child side of a relation, starting from a parent row view. The
        ''' table name "K061" is passed on to the base, as in the other constructors.
        ''' </summary>
        Public Sub New(ByVal parentRow As K061RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K061", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but the parent is given as a raw K061Row instead of a
        ''' row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As K061Table.K061Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K061", parentRow, relation)
        End Sub

#End Region ' Ctor's 

#Region " CreateColumns "

        'Creates the columns of this view from the underlying model table
        Protected Overrides Sub CreateColumns()
            ' Fetches the table registered under "K061". DirectCast throws InvalidCastException if
            ' that entry is not a K061Table, so the name passed in the constructors and the type
            ' stored there must agree.
            Dim t As K061Table = DirectCast(_tables.Value("K061"), K061Table)

            ' Each view column gets its K061_-prefixed name and the source column on the table.
            ' For string columns both trailing arguments are Nothing. Columns are added in
            ' alphabetical order by name, which differs from the table's own column order, where
            ' PKEY comes first.
            _K061_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K061_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_K061_BEZEICHNUNGColumn)

            ' The date columns pass DateTime.MinValue as the last argument, matching the value the
            ' table gives the same column in its constructor. DateTime is a value type and cannot
            ' hold Nothing.
            _K061_DATUMÄN1Column = New ModelColumn(Of System.DateTime, System.DateTime)("K061_DATUMÄN1", t.DATUMÄN1Column, Nothing, System.DateTime.MinValue)
            Columns.Add(_K061_DATUMÄN1Column)

            _K061_DATUMÄN2Column = New ModelColumn(Of System.DateTime, System.DateTime)("K061_DATUMÄN2", t.DATUMÄN2Column, Nothing, System.DateTime.MinValue)
            Columns.Add(_K061_DATUMÄN2Column)

            _K061_DATUMÄN3Column = New ModelColumn(Of System.DateTime, System.DateTime)("K061_DATUMÄN3", t.DATUMÄN3Column, Nothing, System.DateTime.MinValue)
            Columns.Add(_K061_DATUMÄN3Column)

            _K061_DATUMZUColumn = New ModelColumn(Of System.DateTime, System.DateTime)("K061_DATUMZU", t.DATUMZUColumn, Nothing, System.DateTime.MinValue)
            Columns.Add(_K061_DATUMZUColumn)

            ' The key column is exposed like any other view column. The IsPKey flag is set only on
            ' the table column.
            _K061_PKEYColumn = New ModelColumn(Of String, String)("K061_PKEY", t.PKEYColumn, Nothing, Nothing)
            Columns.Add(_K061_PKEYColumn)

            _K061_USERÄN1Column = New ModelColumn(Of String, String)("K061_USERÄN1", t.USERÄN1Column, Nothing, Nothing)
            Columns.Add(_K061_USERÄN1Column)

            _K061_USERÄN2Column = New ModelColumn(Of String, String)("K061_USERÄN2", t.USERÄN2Column, Nothing, Nothing)
            Columns.Add(_K061_USERÄN2Column)

            _K061_USERÄN3Column = New ModelColumn(Of String, String)("K061_USERÄN3", t.USERÄN3Column, Nothing, Nothing)
            Columns.Add(_K061_USERÄN3Column)

            _K061_USERZUColumn = New ModelColumn(Of String, String)("K061_USERZU", t.USERZUColumn, Nothing, Nothing)
            Columns.Add(_K061_USERZUColumn)

        End Sub 'CreateColumns

        ''' <summary>
        ''' Returns the view column created in CreateColumns. Like the other column properties
        ''' below, it returns Nothing if read before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property K061_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K061_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' The three DATUMÄN columns and DATUMZU are the only date-typed columns. Their view
        ''' properties return ModelColumn(Of DateTime, DateTime), so K061RowView can read them
        ''' without conversion.
        ''' </summary>
        Public ReadOnly Property K061_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _K061_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property K061_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _K061_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property K061_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _K061_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property K061_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _K061_DATUMZUColumn
            End Get
        End Property

        ''' <summary>
        ''' View column for the table key. K061RowView.K061_PKEY reads and writes through it.
        ''' </summary>
        Public ReadOnly Property K061_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K061_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K061_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _K061_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property K061_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _K061_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property K061_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _K061_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property K061_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _K061_USERZUColumn
            End Get
        End Property

#End Region ' CreateColumns 

#Region " NewRow "
        ''' <summary>
        ''' Wraps the table row handed over by the base view. The DirectCast requires innerRow to be
        ''' a K061Row, which is what K061Table.NewRow produces. A row of any other type throws
        ''' InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K061RowView(Me, DirectCast(innerRow, K061Table.K061Row))
        End Function

        ''' <summary>
        ''' Reports K061RowView as the row type, matching what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K061RowView)
            End Get
        End Property

#End Region ' NewRow





        ''' <summary>
        ''' The K061 data table. It holds ten typed columns, owns the two child tables, and creates
        ''' K061Row instances whose primary key is set in InitRow.
        ''' </summary>
        Public Class K061Table
            Inherits ObroFen.Data.Specialized.ModelTable
#Region " Column references to the table "

            ''' <summary>
            ''' ReadOnly column fields, so only the constructors can assign them. Each constructor
            ''' must assign all ten before calling AddColumns, or Columns.Add would receive Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of System.DateTime)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of System.DateTime)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of System.DateTime)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of System.DateTime)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

#End Region ' Column references to the table

#Region " Ctor's "
            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds and adds the same columns as the
            ''' document constructor but creates no child tables and no relations, so a clone starts
            ''' without them.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K061")
                ' PKEY is the only column flagged IsPKey. InitRow writes to PrimaryKeyColumn, and
                ' the CreateRelation calls look this column up by its name "PKEY".
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' String columns pass Nothing as the second argument, and date columns pass
                ' DateTime.MinValue. The same pattern repeats in every constructor in this file.
                DATUMÄN1Column = New ModelColumn(Of System.DateTime)("DATUMÄN1", System.DateTime.MinValue)
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of System.DateTime)("DATUMÄN2", System.DateTime.MinValue)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of System.DateTime)("DATUMÄN3", System.DateTime.MinValue)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of System.DateTime)("DATUMZU", System.DateTime.MinValue)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                AddColumns()

                ' InitClass runs last, after the columns are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor used when the table belongs to a document. The order of steps is
            ''' fixed: columns are created and added first, then the child tables, then the
            ''' relations that join them, then InitClass.
            ''' </summary>
            Public Sub New(ByVal document As K061Document)
                MyBase.New("K061", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of System.DateTime)("DATUMÄN1", System.DateTime.MinValue)
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of System.DateTime)("DATUMÄN2", System.DateTime.MinValue)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of System.DateTime)("DATUMÄN3", System.DateTime.MinValue)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of System.DateTime)("DATUMZU", System.DateTime.MinValue)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                ' Columns must be added before the relations are made, because CreateRelation
                ' finds PKEY by name through Columns.Column("PKEY").
                AddColumns()
                ' The child tables must exist before the relations, because
                ' MyBase.Column("USERDATAENIDBER", "REFPKEY") and its sibling look up a column on
                ' a table by table name.
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child table's REFPKEY. The relation
                ' names are the table name and the child table name joined by an underscore.
                CreateRelation("K061_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("K061_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub
#End Region ' Ctor's 

#Region " Support methods "

            ''' <summary>
            ''' Clones through the protected constructor, so the new table has the same ten columns
            ''' but no child tables or relations from construction. Anything further depends on what
            ''' InitClone copies.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K061Table)
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order with PKEY first. Both constructors call it, so the
            ''' column order is the same however the table is built.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
            End Sub

            ''' <summary>
            ''' Constructs both child tables with this table as parent. Nothing is kept in fields;
            ''' K061Row later finds each table by name through
            ''' GetSafeChildTableProperties("USERDATAENIDBER") or ("USERDATZUIDBER"). The method is
            ''' Overridable, so a subclass can replace the set of child tables, but the relation
            ''' calls in the constructor still look up both names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim userdataenidber As New USERDATAENIDBERTable(Me)
                Dim userdatzuidber As New USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a view over this whole table through the K061View(K061Table) constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New K061View(Me)
            End Function
#End Region ' Support methods 

#Region " InitRow "
            ''' <summary>
            ''' Seeds each new K061 row's key from the base table's initialPrimaryKeyValue. This
            ''' differs from the child tables, which use the row's own RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function
#End Region ' InitRow

            ''' <summary>
            ''' Creates and initializes a K061Row but does not add it to the table. The caller must
            ''' add it, as the child getters in K061Row do for their own rows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K061Row(Me))
            End Function

            ''' <summary>
            ''' Reports K061Row as the row type, which K061View.NewRow relies on when it casts the
            ''' inner row.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K061Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as the primary data table. Both child tables report
            ''' TableKind_IndirectRowChildFromUserPBD instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TableKind_PrimaryDataTable
                End Get
            End Property

            ''' <summary>
            ''' A typed row of K061Table. Every accessor casts _container to K061Table, so the row
            ''' only works while it belongs to such a table. The child-row getters can add rows to
            ''' the child tables as a side effect.
            ''' </summary>
            Public Class K061Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As K061Table)
                    MyBase.new(table)
                End Sub

                ''' <summary>
                ''' Shadows hides the base member named PKEY. Code that holds the row as a base
                ''' ModelRow does not see this typed property. Both child getters use this value as
                ''' the REFPKEY to search for.
                ''' </summary>
                Public Shadows Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, K061Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, K061Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The four date properties read and write DateTime values through the matching
                ''' table column. As the constructors show, those columns are created with
                ''' DateTime.MinValue.
                ''' </summary>
                Public Shadows Property DATUMÄN1 As System.DateTime
                    Get
                        Return [Get](DirectCast(_container, K061Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As System.DateTime)
                        [Set](DirectCast(_container, K061Table).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Shadows Property USERÄN1 As String
                    Get
                        Return [Get](DirectCast(_container, K061Table).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, K061Table).USERÄN1Column, value)
                    End Set
                End Property
                Public Shadows Property DATUMÄN2 As System.DateTime
                    Get
                        Return [Get](DirectCast(_container, K061Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As System.DateTime)
                        [Set](DirectCast(_container, K061Table).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Shadows Property USERÄN2 As String
                    Get
                        Return [Get](DirectCast(_container, K061Table).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, K061Table).USERÄN2Column, value)
                    End Set
                End Property
                Public Shadows Property DATUMÄN3 As System.DateTime
                    Get
                        Return [Get](DirectCast(_container, K061Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As System.DateTime)
                        [Set](DirectCast(_container, K061Table).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Shadows Property USERÄN3 As String
                    Get
                        Return [Get](DirectCast(_container, K061Table).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, K061Table).USERÄN3Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' DATUMZU and USERZU form a pair of date and user columns separate from the three
                ''' numbered DATUMÄN and USERÄN pairs.
                ''' </summary>
                Public Shadows Property DATUMZU As System.DateTime
                    Get
                        Return [Get](DirectCast(_container, K061Table).DATUMZUColumn)
                    End Get
                    Set(ByVal value As System.DateTime)
                        [Set](DirectCast(_container, K061Table).DATUMZUColumn, value)
                    End Set
                End Property
                Public Shadows Property USERZU As String
                    Get
                        Return [Get](DirectCast(_container, K061Table).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, K061Table).USERZUColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' BEZEICHNUNG is a plain string column. K061View exposes it as K061_BEZEICHNUNG.
                ''' </summary>
                Public Shadows Property BEZEICHNUNG As String
                    Get
                        Return [Get](DirectCast(_container, K061Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, K061Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ' Child Tables : 
                '   USERDATAENIDBER
                '   USERDATZUIDBER

                ' Related Tables
                '   K061.PKEY <= USERDATAENIDBER.REFPKEY
                '   K061.PKEY <= USERDATZUIDBER.REFPKEY

                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get

                        ' Finds the child table by the name the constructor gave it. The
                        ' DirectCast throws InvalidCastException if the entry under that name is
                        ' not a USERDATAENIDBERTable.
                        Dim userdataenidberTable As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim resultList As ModelRowCollection
                        ' Uses the index on the child's REFPKEY column to get all rows whose
                        ' REFPKEY equals this row's PKEY. That is the same join the table's
                        ' K061_USERDATAENIDBER relation describes.
                        resultList = userdataenidberTable.IndexContainer.GetIndex(userdataenidberTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' Count is an Integer that VB turns into a Boolean: zero is False and any
                        ' other count is True. With a count of 2, only the first row at position 0
                        ' is returned and the rest are ignored.
                        If resultList.Count Then
                            result = DirectCast(resultList(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' No matching row exists, so one is created. NewRow first sets PKEY to
                            ' the row's RowIdentifier through the child InitRow, and the next line
                            ' replaces it.
                            result = DirectCast(userdataenidberTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Gives the new child row a key from a new Guid in the "N" format,
                            ' which is 32 hex digits without hyphens.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Links the child row to this K061 row, so the index lookup above will
                            ' match it by REFPKEY.
                            result.REFPKEY = Me.PKEY
                            ' Adds the row to the child table. As a result, reading this property,
                            ' or LastModifiedBy and LastModifiedBy_DESC that use it, inserts a
                            ' child row whenever none matches.
                            userdataenidberTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB from the USERDATAENIDBER child row. Each get and set goes through
                ''' USERDATAENIDBER_Row again, so the first access on a row without a child creates
                ''' one.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATAENIDBER_Row
                            ' Compares the stored VALUEDB with the new value using the
                            ' Compare.String delegate and writes only when they differ. If VALUEDB
                            ' already equals the new value under that comparison, neither column
                            ' is touched.
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is set to the same text as VALUEDB. Right after a change
                                ' through this setter, LastModifiedBy_DESC and LastModifiedBy
                                ' return the same string.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property


                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. VALUE has its own public setter on the child
                ''' row, so the two can differ if they are written separately.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same find-or-create pattern as USERDATAENIDBER_Row, applied to the
                ''' USERDATZUIDBER child table and joined on the same PKEY to REFPKEY pair.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get

                        Dim userdatzuidberTable As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim resultList As ModelRowCollection
                        resultList = userdatzuidberTable.IndexContainer.GetIndex(userdatzuidberTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' A nonzero Count counts as True, so the first matching row is used. With
                        ' a count of zero, the else branch builds a new child row.
                        If resultList.Count Then
                            result = DirectCast(resultList(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' NewRow runs the USERDATZUIDBER InitRow, which sets PKEY to
                            ' RowIdentifier, before the Guid assignment on the next line
                            ' overwrites it.
                            result = DirectCast(userdatzuidberTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Adding the new row to the table means reading Author or Author_DESC
                            ' can insert a USERDATZUIDBER row when none has this REFPKEY.
                            userdatzuidberTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes through the USERDATZUIDBER child row in the same way
                ''' LastModifiedBy uses USERDATAENIDBER: the getter returns VALUEDB.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATZUIDBER_Row
                            ' Writes only when Compare.String reports a difference. In that case
                            ' VALUEDB and VALUE both receive the new value.
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property


                ''' <summary>
                ''' Returns VALUE from the USERDATZUIDBER row, which can differ from Author if VALUE
                ''' was set on the child row directly.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Child table joined to K061 through REFPKEY. It holds an integer IDX plus two groups of
        ''' string columns, ID and VALUE, each with FIC, QMODE, INFOCONDPARAM and DB variants.
        ''' K061Row reads and writes only VALUE and VALUEDB.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
#Region " Column references to the table "

            ''' <summary>
            ''' ReadOnly column fields, assigned only in the two constructors. Both constructors
            ''' must assign all thirteen before AddColumns runs.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region ' Column references to the table

#Region " Ctor's "
            ''' <summary>
            ''' Parameterless constructor used by Clone. The clone has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only non-string column in this table, created with 0 as its second
                ' argument.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by K061Table.CreateChildTables. It passes the parent to the base,
            ''' but it creates no relations; the parent table creates the relation to REFPKEY after
            ''' this constructor returns.
            ''' </summary>
            Public Sub New(ByVal parentTable As K061Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()

                InitClass()
            End Sub
#End Region ' Ctor's 

#Region " Support methods "

            ''' <summary>
            ''' Clones through the parameterless constructor, so the copy is not built with a parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in a fixed order starting with PKEY and REFPKEY, the same
            ''' order in both constructors.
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

#End Region ' Support methods 
            ''' <summary>
            ''' Sets the key of each new child row to the row's own RowIdentifier. K061Row's getter
            ''' overwrites it with a Guid string when it creates a row, so only rows made elsewhere
            ''' keep the RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initializes a row without adding it. K061Row.USERDATAENIDBER_Row calls
            ''' AddRow itself afterwards.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Both child tables return this table kind, unlike K061Table, which returns the
            ''' primary data kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TableKind_IndirectRowChildFromUserPBD
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each accessor casts _container to
            ''' USERDATAENIDBERTable, so the row must belong to such a table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the child's own key. It is set from a Guid when K061Row creates the row.
                ''' </summary>
                Public Shadows Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY holds the owning K061 row's PKEY. K061Row searches the index on this
                ''' column and sets it on new rows.
                ''' </summary>
                Public Shadows Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The only Integer property on the row, backed by IDX.
                ''' </summary>
                Public Shadows Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Shadows Property ID As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Shadows Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Shadows Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Shadows Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Shadows Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what LastModifiedBy_DESC returns. The LastModifiedBy setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Shadows Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what LastModifiedBy reads and what its setter compares against before
                ''' writing.
                ''' </summary>
                Public Shadows Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class 'USERDATAENIDBERRow

        End Class 'USERDATAENIDBERTable


        ''' <summary>
        ''' Second child table of K061. It has the same thirteen columns as USERDATAENIDBERTable,
        ''' which lets K061Row use the same find-or-create logic for Author as for LastModifiedBy.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
#Region " Column references to the table "

            ''' <summary>
            ''' ReadOnly column fields set only in the constructors, in the same layout as
            ''' USERDATAENIDBERTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region ' Column references to the table

#Region " Ctor's "
            ''' <summary>
            ''' Parameterless constructor used by Clone. It has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor called from K061Table.CreateChildTables. The relation to K061.PKEY is
            ''' created by the parent afterwards.
            ''' </summary>
            Public Sub New(ByVal parentTable As K061Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()

                InitClass()
            End Sub
#End Region ' Ctor's 

#Region " Support methods "

            ''' <summary>
            ''' Clones through the parameterless constructor, so the copy is not built with a parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the thirteen columns in the same order as USERDATAENIDBERTable.AddColumns.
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

#End Region ' Support methods 
            ''' <summary>
            ''' Uses the row's RowIdentifier as its initial key. When K061Row creates the row, it
            ''' replaces that key with a Guid string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns an initialized row that is not yet in the table. The caller adds it with
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as the other child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TableKind_IndirectRowChildFromUserPBD
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Its accessors cast _container to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Shadows Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the owning K061 row's PKEY. K061Row.USERDATZUIDBER_Row looks rows up by
                ''' this value.
                ''' </summary>
                Public Shadows Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Shadows Property ID As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Shadows Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Shadows Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Shadows Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Shadows Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what Author_DESC returns. The Author setter writes it together with
                ''' VALUEDB.
                ''' </summary>
                Public Shadows Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what Author reads and compares against before writing.
                ''' </summary>
                Public Shadows Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class 'USERDATZUIDBERRow

        End Class 'USERDATZUIDBERTable


        Partial Public Class K061RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName shows the bare table column name, while the property carries the view's
            ''' K061_ prefix. Every accessor here casts _container to K061View, so the row view must
            ''' belong to a K061View.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K061_BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, K061View).K061_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, K061View).K061_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Date properties pass DateTime values through the view column to the table column.
            ''' Both columns are typed DateTime, so no conversion is involved.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property K061_DATUMÄN1 As System.DateTime
                Get
                    Return [Get](DirectCast(_container, K061View).K061_DATUMÄN1Column)
                End Get
                Set(value As System.DateTime)
                    [Set](DirectCast(_container, K061View).K061_DATUMÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property K061_DATUMÄN2 As System.DateTime
                Get
                    Return [Get](DirectCast(_container, K061View).K061_DATUMÄN2Column)
                End Get
                Set(value As System.DateTime)
                    [Set](DirectCast(_container, K061View).K061_DATUMÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property K061_DATUMÄN3 As System.DateTime
                Get
                    Return [Get](DirectCast(_container, K061View).K061_DATUMÄN3Column)
                End Get
                Set(value As System.DateTime)
                    [Set](DirectCast(_container, K061View).K061_DATUMÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property K061_DATUMZU As System.DateTime
                Get
                    Return [Get](DirectCast(_container, K061View).K061_DATUMZUColumn)
                End Get
                Set(value As System.DateTime)
                    [Set](DirectCast(_container, K061View).K061_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the table key through the view. Changing it alters the value that
            ''' K061Row's child getters use to match REFPKEY.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property K061_PKEY As String
                Get
                    Return [Get](DirectCast(_container, K061View).K061_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, K061View).K061_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property K061_USERÄN1 As String
                Get
                    Return [Get](DirectCast(_container, K061View).K061_USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, K061View).K061_USERÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property K061_USERÄN2 As String
                Get
                    Return [Get](DirectCast(_container, K061View).K061_USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, K061View).K061_USERÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property K061_USERÄN3 As String
                Get
                    Return [Get](DirectCast(_container, K061View).K061_USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, K061View).K061_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last of the ten view properties, one for each column added in
            ''' K061View.CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERZU")>
            Public Property K061_USERZU As String
                Get
                    Return [Get](DirectCast(_container, K061View).K061_USERZUColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, K061View).K061_USERZUColumn, value)
                End Set
            End Property

        End Class 'K061RowView
    End Class 'K061View
End Namespace

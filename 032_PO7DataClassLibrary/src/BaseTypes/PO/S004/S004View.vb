' Defines a typed S004 data model on the ObroFen.Data framework. S004Table holds the stored
' columns and its nested S004Row gives typed access to them. S004View and S004RowView expose the
' same values under S004_-prefixed names and display them under the plain column names. The public
' S004Table constructor also builds three child tables (S004ST02, USERDATAENIDBER and
' USERDATZUIDBER) and links each one to the parent through the child's REFPKEY column and the
' parent's PKEY. S004Row finds children through an index on REFPKEY and creates missing child rows
' on demand. LastModifiedBy and Author are stored in those child rows. A view is built over a
' table, CreateColumns looks the table up in _tables under "S004", and NewRow wraps each table row
' in an S004RowView.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Namespace BaseTypes.PO.S004
Partial Public Class S004View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side column handles, one for each stored column of S004Table. Each is assigned in
    ''' CreateColumns and returned unchanged by the matching read-only property, which S004RowView
    ''' uses for [Get] and [Set].
    ''' </summary>
    Protected _S004_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
    Protected _S004_DIRECTEDColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S004_DOWNColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S004_EQUALColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S004_EQUALTEXTColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Handle for the view's copy of the primary key. The child-row accessors in S004Row look rows
    ''' up by the PKEY value this column carries.
    ''' </summary>
    Protected _S004_PKEYColumn As Generic.ModelColumn(Of String, String)
    Protected _S004_RELATIONICONINDEXColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S004_RELATIONTEXTColumn As Generic.ModelColumn(Of String, String)
    Protected _S004_REVERSEICONINDEXColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S004_REVERSETEXTColumn As Generic.ModelColumn(Of String, String)
    Protected _S004_TRANSITIVColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S004_UPColumn As Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Builds a new S004Table for the document and hands it to the table overload. The public table
    ''' constructor runs, so this view's table also gets its three child tables and their relations.
    ''' </summary>
    Public Sub New(document As S004Document)
        Me.New(New S004Table(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table under the name "S004". CreateColumns fetches the table from _tables
    ''' with the same literal, so keep the two strings in step.
    ''' </summary>
    Public Sub New(mt As S004Table)
        MyBase.New("S004", mt)
    End Sub

    ''' <summary>
    ''' Creates a view of S004 rows reached from a parent row view through the given relation. The
    ''' name, the parent and the relation go straight to the base class.
    ''' </summary>
    Public Sub New(parentRow As S004RowView, relation As ModelRelation)
        MyBase.New("S004", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent is the typed table row instead of its row view.
    ''' </summary>
    Public Sub New(parentRow As S004Table.S004Row, relation As ModelRelation)
        MyBase.New("S004", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Maps every stored column of S004Table to a view column whose name has the prefix S004_.
    ''' DirectCast throws InvalidCastException if the _tables entry under "S004" is some other table
    ''' type. The last constructor argument matches the value each table column gets in S004Table's
    ''' constructors: Nothing for strings, 0 for most integers and 1 for REVERSEICONINDEX. When you
    ''' change a value on one side, change the other side too.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim tables As S004Table = DirectCast(_tables.Value("S004"), S004Table)

        _S004_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("S004_BEZEICHNUNG", tables.BEZEICHNUNGColumn, Nothing, Nothing)
        ' Assigning the field and adding the column to Columns are separate steps. The field
        ' serves the typed S004RowView properties, and Columns is the view's own collection. A
        ' column left out of either one is missing from that path.
        Columns.Add(_S004_BEZEICHNUNGColumn)
        _S004_DIRECTEDColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_DIRECTED", tables.DIRECTEDColumn, Nothing, 0)
        Columns.Add(_S004_DIRECTEDColumn)
        _S004_DOWNColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_DOWN", tables.DOWNColumn, Nothing, 0)
        Columns.Add(_S004_DOWNColumn)
        _S004_EQUALColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_EQUAL", tables.EQUALColumn, Nothing, 0)
        Columns.Add(_S004_EQUALColumn)
        _S004_EQUALTEXTColumn = New Generic.ModelColumn(Of String, String)("S004_EQUALTEXT", tables.EQUALTEXTColumn, Nothing, Nothing)
        Columns.Add(_S004_EQUALTEXTColumn)
        ' The primary key is mapped like any other column. The view does not set IsPKey itself;
        ' only the table column carries that flag.
        _S004_PKEYColumn = New Generic.ModelColumn(Of String, String)("S004_PKEY", tables.PKEYColumn, Nothing, Nothing)
        Columns.Add(_S004_PKEYColumn)
        _S004_RELATIONICONINDEXColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_RELATIONICONINDEX", tables.RELATIONICONINDEXColumn, Nothing, 0)
        Columns.Add(_S004_RELATIONICONINDEXColumn)
        _S004_RELATIONTEXTColumn = New Generic.ModelColumn(Of String, String)("S004_RELATIONTEXT", tables.RELATIONTEXTColumn, Nothing, Nothing)
        Columns.Add(_S004_RELATIONTEXTColumn)
        ' REVERSEICONINDEX is the only integer column whose last argument is 1 instead of 0. This
        ' matches REVERSEICONINDEXColumn in both S004Table constructors.
        _S004_REVERSEICONINDEXColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_REVERSEICONINDEX", tables.REVERSEICONINDEXColumn, Nothing, 1)
        Columns.Add(_S004_REVERSEICONINDEXColumn)
        _S004_REVERSETEXTColumn = New Generic.ModelColumn(Of String, String)("S004_REVERSETEXT", tables.REVERSETEXTColumn, Nothing, Nothing)
        Columns.Add(_S004_REVERSETEXTColumn)
        _S004_TRANSITIVColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_TRANSITIV", tables.TRANSITIVColumn, Nothing, 0)
        Columns.Add(_S004_TRANSITIVColumn)
        _S004_UPColumn = New Generic.ModelColumn(Of Integer, Integer)("S004_UP", tables.UPColumn, Nothing, 0)
        Columns.Add(_S004_UPColumn)

    End Sub

    ''' <summary>
    ''' Each read-only accessor in this group returns the handle stored by CreateColumns.
    ''' S004RowView casts its container to S004View and passes these handles to [Get] and [Set].
    ''' </summary>
    Public ReadOnly Property S004_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _S004_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property S004_DIRECTEDColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_DIRECTEDColumn
        End Get
    End Property

    Public ReadOnly Property S004_DOWNColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_DOWNColumn
        End Get
    End Property

    Public ReadOnly Property S004_EQUALColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_EQUALColumn
        End Get
    End Property

    Public ReadOnly Property S004_EQUALTEXTColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _S004_EQUALTEXTColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the view column that mirrors PKEY, which is the value child rows store in their
    ''' REFPKEY column.
    ''' </summary>
    Public ReadOnly Property S004_PKEYColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _S004_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property S004_RELATIONICONINDEXColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_RELATIONICONINDEXColumn
        End Get
    End Property

    Public ReadOnly Property S004_RELATIONTEXTColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _S004_RELATIONTEXTColumn
        End Get
    End Property

    Public ReadOnly Property S004_REVERSEICONINDEXColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_REVERSEICONINDEXColumn
        End Get
    End Property

    Public ReadOnly Property S004_REVERSETEXTColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _S004_REVERSETEXTColumn
        End Get
    End Property

    Public ReadOnly Property S004_TRANSITIVColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_TRANSITIVColumn
        End Get
    End Property

    Public ReadOnly Property S004_UPColumn As Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _S004_UPColumn
        End Get
    End Property


    ''' <summary>
    ''' Wraps a table row in an S004RowView bound to this view. CType requires innerRow to be an
    ''' S004Table.S004Row or a type derived from it. Any other row type fails with
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New S004RowView(Me, CType(innerRow, S004Table.S004Row))
    End Function


    ''' <summary>
    ''' Reports the row-view type. It must agree with the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(S004RowView)
        End Get
    End Property
    ''' <summary>
    ''' This class represents the 'base type' of this ModelView
    ''' The S004Row class located here is a placeholder that allows access to the typed base rows, if such a row is required
    ''' </summary>
    ''' <remarks>A common use is for example (cType( ... , S004Table.S004Row)).Value = 5  so values can be set on column not part of this View
    '''          However, the preferred way would be to set it through the S004RowView class
    '''</remarks>
    Public Class S004Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Typed handles for the twelve stored columns. Because they are ReadOnly, they can only be
        ''' assigned in a constructor. That is why both constructors build every column before
        ''' AddColumns registers them.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
        Public ReadOnly RELATIONTEXTColumn As Generic.ModelColumn(Of String)
        Public ReadOnly RELATIONICONINDEXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly REVERSETEXTColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REVERSEICONINDEXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly TRANSITIVColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly UPColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly DOWNColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly EQUALColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly DIRECTEDColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly EQUALTEXTColumn As Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor reached through Clone. It builds the same twelve columns but
        ''' takes no document and creates no child tables or relations. Anything beyond the columns
        ''' comes from InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("S004")
            ' IsPKey marks PKEY as the key column. The three relations in the public constructor
            ' also use PKEY as their parent side.
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            RELATIONTEXTColumn = New Generic.ModelColumn(Of String)("RELATIONTEXT", Nothing)
            RELATIONICONINDEXColumn = New Generic.ModelColumn(Of Integer)("RELATIONICONINDEX", 0)
            REVERSETEXTColumn = New Generic.ModelColumn(Of String)("REVERSETEXT", Nothing)
            ' REVERSEICONINDEX starts from 1, and every other integer column starts from 0. The
            ' view repeats these values in CreateColumns.
            REVERSEICONINDEXColumn = New Generic.ModelColumn(Of Integer)("REVERSEICONINDEX", 1)
            TRANSITIVColumn = New Generic.ModelColumn(Of Integer)("TRANSITIV", 0)
            UPColumn = New Generic.ModelColumn(Of Integer)("UP", 0)
            DOWNColumn = New Generic.ModelColumn(Of Integer)("DOWN", 0)
            EQUALColumn = New Generic.ModelColumn(Of Integer)("EQUAL", 0)
            DIRECTEDColumn = New Generic.ModelColumn(Of Integer)("DIRECTED", 0)
            EQUALTEXTColumn = New Generic.ModelColumn(Of String)("EQUALTEXT", Nothing)
            ' Columns are registered before InitClass, so InitClass runs with the full column set
            ' already in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table inside a document in a fixed order: columns, then child tables, then
        ''' relations, then InitClass. Each relation names the parent's PKEY and a child's REFPKEY
        ''' column, so both must exist before CreateRelation runs.
        ''' </summary>
        Public Sub New(document As S004Document)
            MyBase.New("S004", document)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            RELATIONTEXTColumn = New Generic.ModelColumn(Of String)("RELATIONTEXT", Nothing)
            RELATIONICONINDEXColumn = New Generic.ModelColumn(Of Integer)("RELATIONICONINDEX", 0)
            REVERSETEXTColumn = New Generic.ModelColumn(Of String)("REVERSETEXT", Nothing)
            REVERSEICONINDEXColumn = New Generic.ModelColumn(Of Integer)("REVERSEICONINDEX", 1)
            TRANSITIVColumn = New Generic.ModelColumn(Of Integer)("TRANSITIV", 0)
            UPColumn = New Generic.ModelColumn(Of Integer)("UP", 0)
            DOWNColumn = New Generic.ModelColumn(Of Integer)("DOWN", 0)
            EQUALColumn = New Generic.ModelColumn(Of Integer)("EQUAL", 0)
            DIRECTEDColumn = New Generic.ModelColumn(Of Integer)("DIRECTED", 0)
            EQUALTEXTColumn = New Generic.ModelColumn(Of String)("EQUALTEXT", Nothing)
            AddColumns()
            ' Must run before the CreateRelation calls, because Column("S004ST02", "REFPKEY") and
            ' the other two lookups refer to columns of these child tables.
            CreateChildTables()
            ' Each relation pairs this table's PKEY with a child's REFPKEY. The S004Row accessors
            ' use the same pairing when they search a child's REFPKEY index for this row's PKEY.
            ' All three calls pass True as the last argument.
            CreateRelation("S004_S004ST02", Columns.Column("PKEY"), Column("S004ST02", "REFPKEY"), True)
            CreateRelation("S004_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("S004_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Starts from the protected constructor, so the clone gets new column objects but no
        ''' document, child tables or relations of its own. It then returns whatever InitClone
        ''' produces from that instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New S004Table())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order shared by both constructors. PKEY comes first,
        ''' then the other columns in declaration order.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(RELATIONTEXTColumn)
            Columns.Add(RELATIONICONINDEXColumn)
            Columns.Add(REVERSETEXTColumn)
            Columns.Add(REVERSEICONINDEXColumn)
            Columns.Add(TRANSITIVColumn)
            Columns.Add(UPColumn)
            Columns.Add(DOWNColumn)
            Columns.Add(EQUALColumn)
            Columns.Add(DIRECTEDColumn)
            Columns.Add(EQUALTEXTColumn)
        End Sub

        ''' <summary>
        ''' Creates the three child tables with this table as their parent. The instances are not
        ''' kept in fields. S004Row reaches them later by name through GetSafeChildTableProperties,
        ''' and CreateRelation reaches them by the same names. An override must still create tables
        ''' under those names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childTableS004ST02 As New S004ST02View.S004ST02Table(Me)
            Dim childTableEnteredBy As New USERDATAENIDBERTable(Me)
            Dim childTableAuthor As New USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Always returns a new view over this whole table. The parentRelation and parentRow
        ''' arguments are not used, so this method does not limit the view to a parent row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            Return New S004View(Me)
        End Function

        ''' <summary>
        ''' New S004 rows take initialPrimaryKeyValue as their primary key. The two user-data tables
        ''' below instead copy each row's RowIdentifier into the key.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates and initialises a typed row but does not add it to the table. Callers must call
        ''' AddRow themselves, as the child-row accessors in S004Row do after NewRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New S004Row(Me))
        End Function

        ''' <summary>
        ''' Names the typed row class. It must match the type created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S004Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks S004 as a main table. Both user-data child tables in this file report
        ''' UserDataTable instead.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.MainTable
            End Get
        End Property

#Region "classstructure"

        ''' <summary>
        ''' Typed row over S004Table. Every property casts _container to S004Table to find its
        ''' column, so these rows only work while they belong to an S004Table or a subclass of it.
        ''' </summary>
        Public Class S004Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As S004Table)
                MyBase.New(table)
            End Sub

#Region "Properties"


            ''' <summary>
            ''' The child accessors below search by this value. They only see children whose REFPKEY
            ''' equals the current PKEY.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, S004Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, S004Table).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, S004Table).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, S004Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property RELATIONTEXT As String
                Get
                    Return [Get](DirectCast(_container, S004Table).RELATIONTEXTColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, S004Table).RELATIONTEXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer columns are read and written as Integer through ModelColumn(Of Integer). The
            ''' matching view column in S004View carries the same starting value.
            ''' </summary>
            Public Property RELATIONICONINDEX As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).RELATIONICONINDEXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).RELATIONICONINDEXColumn, value)
                End Set
            End Property

            Public Property REVERSETEXT As String
                Get
                    Return [Get](DirectCast(_container, S004Table).REVERSETEXTColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, S004Table).REVERSETEXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backed by the only table column created with the value 1 instead of 0.
            ''' </summary>
            Public Property REVERSEICONINDEX As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).REVERSEICONINDEXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).REVERSEICONINDEXColumn, value)
                End Set
            End Property

            Public Property TRANSITIV As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).TRANSITIVColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).TRANSITIVColumn, value)
                End Set
            End Property

            Public Property UP As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).UPColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).UPColumn, value)
                End Set
            End Property

            Public Property DOWN As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).DOWNColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).DOWNColumn, value)
                End Set
            End Property

            Public Property EQUAL As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).EQUALColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).EQUALColumn, value)
                End Set
            End Property

            Public Property DIRECTED As Integer
                Get
                    Return [Get](DirectCast(_container, S004Table).DIRECTEDColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, S004Table).DIRECTEDColumn, value)
                End Set
            End Property

            Public Property EQUALTEXT As String
                Get
                    Return [Get](DirectCast(_container, S004Table).EQUALTEXTColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, S004Table).EQUALTEXTColumn, value)
                End Set
            End Property


#End Region 'Properties

#Region "Childtable Access" 'Childtables

            ''' <summary>
            ''' Default indexed property, so row(i) returns the i-th S004ST02 child of this row.
            ''' Children are the rows whose REFPKEY equals this row's PKEY, taken in the order the
            ''' REFPKEY index returns them. Without ensureRow, a missing position gives Nothing.
            ''' With ensureRow set to True, the missing positions are filled with new rows.
            ''' </summary>
            Default Public ReadOnly Property S004ST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As S004ST02View.S004ST02Table.S004ST02Row
                Get
                    ' Fetches the child table created in CreateChildTables by its name. DirectCast
                    ' throws if the table found there is of another type.
                    Dim childTable As S004ST02View.S004ST02Table = DirectCast(Me.GetSafeChildTableProperties("S004ST02"), S004ST02View.S004ST02Table)

                    ' One index lookup returns all children of this row. rowIndex counts positions
                    ' in this collection, not values of the IDX column.
                    Dim rowsFoundByIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' Example: with three children, rowIndex 0, 1 and 2 return existing rows, and
                    ' rowIndex 3 falls through to the creation branch below.
                    If rowsFoundByIndex.Count > rowIndex Then
                        Return DirectCast(rowsFoundByIndex(rowIndex), S004ST02View.S004ST02Table.S004ST02Row)
                    End If

                    Dim result As S004ST02View.S004ST02Table.S004ST02Row
                    If ensureRow Then

                        ' Appends rows until the index holds rowIndex + 1 children. Example: with
                        ' one existing child and rowIndex 3, rows with IDX 1, 2 and 3 are added,
                        ' and the last one, now at position 3, is returned. The loop can only end
                        ' if rowsFoundByIndex grows as AddRow inserts rows with this REFPKEY.
                        Do
                            result = CType(childTable.NewRow(), S004ST02View.S004ST02Table.S004ST02Row)
                            ' Each new child gets its own key, a new GUID in the "N" format: 32
                            ' hexadecimal digits without hyphens. This replaces the key NewRow
                            ' assigned.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what puts the new row into
                            ' this row's entry of the REFPKEY index.
                            result.REFPKEY = Me.PKEY
                            ' IDX is set to the child count before the insert, so appended rows
                            ' are numbered from the current count upward.
                            result.IDX = rowsFoundByIndex.Count
                            childTable.AddRow(result)
                        Loop While rowsFoundByIndex.Count <= rowIndex
                    Else
                        ' When ensureRow is False, a missing position returns Nothing rather than
                        ' throwing, so callers must check the result.
                        result = Nothing
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Returns this row's S004ST02 children without creating any. If no child has this PKEY
            ''' as its REFPKEY, the sequence is empty. AsEnumerable presents the rows as the typed
            ''' row class.
            ''' </summary>
            Public ReadOnly Property S004ST02_Rows As IEnumerable(Of S004ST02View.S004ST02Table.S004ST02Row)
                Get
                    Dim childTable As S004ST02View.S004ST02Table = DirectCast(Me.GetSafeChildTableProperties("S004ST02"), S004ST02View.S004ST02Table)
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of S004ST02View.S004ST02Table.S004ST02Row)()
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create accessor. It returns the first USERDATAENIDBER child of this row. If
            ''' none exists, it creates one, adds it to the child table and returns it. Reading this
            ''' property can therefore add data.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim childTable As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                    Dim rowsFoundByIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' Only the first match is used. If two children share this PKEY, the second
                    ' one is never returned here.
                    If rowsFoundByIndex.Count <> 0 Then
                        Return DirectCast(rowsFoundByIndex(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    End If

                    ' NewRow's InitRow sets the key from RowIdentifier, and the GUID below
                    ' replaces it. REFPKEY ties the row to this parent so the next lookup finds
                    ' it.
                    Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    result.PKEY = Guid.NewGuid.ToString("N")
                    result.REFPKEY = Me.PKEY

                    ' Without AddRow the row would not be in the child table. The next read would
                    ' then find nothing and create yet another row.
                    childTable.AddRow(result)

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Stored in the USERDATAENIDBER child row. The getter reads VALUEDB, and
            ''' LastModifiedBy_DESC reads VALUE. Both getter and setter go through the get-or-create
            ''' accessor, so either one can add a child row.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)

                    With Me.USERDATAENIDBER_Row
                        ' Compare.String decides whether the value changed. Only then are both
                        ' fields written, so setting the same value again leaves the row
                        ' untouched. After a write, VALUEDB and VALUE hold the same string.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, which the setter above keeps equal to VALUEDB. The two differ only if
            ''' VALUE is written some other way. Reading this property can also create the child
            ''' row.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create pattern as USERDATAENIDBER_Row, for the USERDATZUIDBER child
            ''' table. Reading it adds a child row with a GUID key and this row's PKEY as REFPKEY
            ''' when none exists.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim childTable As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                    Dim rowsFoundByIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rowsFoundByIndex.Count <> 0 Then
                        Return DirectCast(rowsFoundByIndex(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    End If

                    Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    result.PKEY = Guid.NewGuid.ToString("N")
                    result.REFPKEY = Me.PKEY

                    childTable.AddRow(result)

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Backed by the USERDATZUIDBER child row in the same way LastModifiedBy is backed by
            ''' USERDATAENIDBER. The getter returns VALUEDB. The setter writes VALUEDB and VALUE
            ''' together, and only when Compare.String reports a difference.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)

                    With Me.USERDATZUIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the same child row. Like Author, reading it may create that row
            ''' first.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

#End Region 'Childtable Access

        End Class

#End Region 'classstructure

    End Class

#Region "Child classes"


    ''' <summary>
    ''' Child table of S004Table whose rows point to their parent through REFPKEY. When S004Row
    ''' creates a row here, it sets PKEY and REFPKEY. Afterwards it reads and writes only VALUE and
    ''' VALUEDB, for LastModifiedBy and LastModifiedBy_DESC.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Thirteen typed column handles. Each is assigned in both constructors and registered by
        ''' AddColumns. Being ReadOnly, they cannot be set anywhere else.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor reached through Clone. It builds the columns but attaches the
        ''' table to no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from S004Table.CreateChildTables with the parent table. The name given to the
        ''' base here is the one CreateRelation and GetSafeChildTableProperties use, so it must not
        ''' change on its own.
        ''' </summary>
        Public Sub New(parentTable As S004Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones start from the parameterless constructor, then go through InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        ''' <summary>
        ''' Registers the thirteen columns, PKEY first and REFPKEY second, in the same order in both
        ''' constructors.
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

        ''' <summary>
        ''' A new row takes its RowIdentifier as its primary key. S004Row's accessor then overwrites
        ''' PKEY with a GUID when it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initialises a row without adding it. S004Row calls AddRow after setting PKEY
        ''' and REFPKEY.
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
        ''' Reports UserDataTable, which sets this table apart from the main table S004.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.UserDataTable
            End Get
        End Property

#Region "classstructure"

        ''' <summary>
        ''' Typed row for USERDATAENIDBERTable. Every property casts _container to that table to
        ''' find its column.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"


            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The brackets escape the identifier and do not change the name. This is the REFPKEY
            ''' column used by the parent relation and by S004Row's index lookup.
            ''' </summary>
            Public Property [REFPKEY] As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX starts at 0. The accessors in S004Row do not set it for this table.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the text LastModifiedBy_DESC returns. The LastModifiedBy setter writes it
            ''' together with VALUEDB.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the value LastModifiedBy returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


#End Region 'Properties

        End Class

#End Region 'classstructure

    End Class


    ''' <summary>
    ''' Child table with the same columns and behaviour as USERDATAENIDBERTable, registered under
    ''' the name USERDATZUIDBER. S004Row uses it for Author and Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Thirteen typed column handles, assigned in both constructors and registered by
        ''' AddColumns.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor reached through Clone. It builds the columns but has no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from S004Table.CreateChildTables. The name "USERDATZUIDBER" must match the one
        ''' used in S004Table's CreateRelation call and in S004Row's lookup.
        ''' </summary>
        Public Sub New(parentTable As S004Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones start from the parameterless constructor, then go through InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        ''' <summary>
        ''' Same column order as the other user-data table: PKEY, then REFPKEY, then the rest as
        ''' declared.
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

        ''' <summary>
        ''' Keys new rows by RowIdentifier. S004Row replaces this with a GUID when it creates the
        ''' Author row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns an initialised row that is not yet in the table. Callers add it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports UserDataTable, like the other child table in this file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.UserDataTable
            End Get
        End Property

#Region "classstructure"

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable. Every property casts _container to that table to find
        ''' its column.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"


            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The same escaped REFPKEY name as in the other user-data row. It holds the PKEY of
            ''' the owning S004 row.
            ''' </summary>
            Public Property [REFPKEY] As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the text Author_DESC returns. The Author setter writes it together with
            ''' VALUEDB.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the value Author returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


#End Region 'Properties

        End Class

#End Region 'classstructure

    End Class

#End Region 'Child classes

#Region "rowView"

    Partial Public Class S004RowView
        Inherits ModelRowView

#Region "Properties"

        ''' <summary>
        ''' Row view over an S004Row. Each property casts _container to S004View and uses that
        ''' view's S004_ column, so it only works inside an S004View. The property names carry the
        ''' prefix. DisplayName from System.ComponentModel supplies the plain column name to
        ''' components that read display names.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property S004_BEZEICHNUNG As String
            Get
                Return [Get](DirectCast(_container, S004View).S004_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, S004View).S004_BEZEICHNUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer flags read and write through the view's integer columns, whose starting value
        ''' CreateColumns sets to 0.
        ''' </summary>
        <DisplayName("DIRECTED")>
        Public Property S004_DIRECTED As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_DIRECTEDColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_DIRECTEDColumn, value)
            End Set
        End Property

        <DisplayName("DOWN")>
        Public Property S004_DOWN As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_DOWNColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_DOWNColumn, value)
            End Set
        End Property

        <DisplayName("EQUAL")>
        Public Property S004_EQUAL As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_EQUALColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_EQUALColumn, value)
            End Set
        End Property

        <DisplayName("EQUALTEXT")>
        Public Property S004_EQUALTEXT As String
            Get
                Return [Get](DirectCast(_container, S004View).S004_EQUALTEXTColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, S004View).S004_EQUALTEXTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Writing here writes the underlying PKEY column. The child accessors of S004Row search by
        ''' that value.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property S004_PKEY As String
            Get
                Return [Get](DirectCast(_container, S004View).S004_PKEYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, S004View).S004_PKEYColumn, value)
            End Set
        End Property

        <DisplayName("RELATIONICONINDEX")>
        Public Property S004_RELATIONICONINDEX As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_RELATIONICONINDEXColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_RELATIONICONINDEXColumn, value)
            End Set
        End Property

        <DisplayName("RELATIONTEXT")>
        Public Property S004_RELATIONTEXT As String
            Get
                Return [Get](DirectCast(_container, S004View).S004_RELATIONTEXTColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, S004View).S004_RELATIONTEXTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the only view column whose starting value is 1 instead of 0.
        ''' </summary>
        <DisplayName("REVERSEICONINDEX")>
        Public Property S004_REVERSEICONINDEX As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_REVERSEICONINDEXColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_REVERSEICONINDEXColumn, value)
            End Set
        End Property

        <DisplayName("REVERSETEXT")>
        Public Property S004_REVERSETEXT As String
            Get
                Return [Get](DirectCast(_container, S004View).S004_REVERSETEXTColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, S004View).S004_REVERSETEXTColumn, value)
            End Set
        End Property

        <DisplayName("TRANSITIV")>
        Public Property S004_TRANSITIV As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_TRANSITIVColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_TRANSITIVColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the S004_ properties. Each stored column of S004Table has exactly one of them,
        ''' each with a display name equal to the table column name.
        ''' </summary>
        <DisplayName("UP")>
        Public Property S004_UP As Integer
            Get
                Return [Get](DirectCast(_container, S004View).S004_UPColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, S004View).S004_UPColumn, value)
            End Set
        End Property


#End Region 'Properties

    End Class

#End Region 'rowView

End Class

End Namespace

' Builds a typed in-memory model for K062 records. K062Table holds ten columns keyed by PKEY, and
' two attribute tables, USERDATAENIDBERTable and USERDATZUIDBERTable, hang off it by REFPKEY.
' K062View and K062RowView expose the same columns under K062_-prefixed names. A document-bound
' K062Table is built in a fixed order: columns first, then the child tables, then the two
' relations from parent PKEY to child REFPKEY. K062Row finds each child row through an index on
' REFPKEY and creates one on first read when none exists, so LastModifiedBy and Author each read
' and write one child row.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Expressions
Imports ObroFen.Expressions.Generic
Imports ObroFen.Interfaces
Imports System
Imports PatConstants

Namespace BaseTypes.P6.K062

#Region " K062View "

    Partial Public Class K062View
        Inherits ObroFen.Data.Specialized.ModelView

        '********************************************
        '* Columns
        '********************************************
        Protected _K062_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These view column fields stay Nothing until CreateColumns assigns them. Each wraps the
        ''' K062Table column with the same suffix: the four DATUM fields are Date columns and the
        ''' other six are String columns.
        ''' </summary>
        Protected _K062_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _K062_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _K062_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _K062_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _K062_PKEYColumn As ModelColumn(Of String, String)
        Protected _K062_USERÄN1Column As ModelColumn(Of String, String)
        Protected _K062_USERÄN2Column As ModelColumn(Of String, String)
        Protected _K062_USERÄN3Column As ModelColumn(Of String, String)
        Protected _K062_USERZUColumn As ModelColumn(Of String, String)

        '********************************************
        '* Constructor
        '********************************************

        Public Sub New(document As K062Document)
            ' Builds a new document-bound K062Table, whose constructor also creates both child
            ' tables and their relations. It then chains to the constructor below, which registers
            ' that table under the name CreateColumns looks up.
            MyClass.New(New K062View.K062Table(document))
        End Sub

        Public Sub New(mt As K062View.K062Table)
            ' CreateColumns reads the table back with _tables.Value("K062") and casts it to
            ' K062Table, so this string and that key have to stay equal.
            MyBase.New("K062", mt)
        End Sub

        Public Sub New(parentRow As K062View.K062RowView, relation As ModelRelation)
            ' Builds a view tied to parentRow through relation. The base class gets the same
            ' "K062" name as the table-based constructors, so CreateColumns reads the table under
            ' the same key.
            MyBase.New("K062", parentRow, relation)
        End Sub

        Public Sub New(parentRow As K062View.K062Table.K062Row, relation As ModelRelation)
            ' Same as the constructor above, but it takes the K062Row itself rather than its row
            ' view. Callers that hold only the table row need no row view.
            MyBase.New("K062", parentRow, relation)
        End Sub

        '********************************************
        '* CreateColumns
        '********************************************
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the table stored under "K062" is not a
            ' K062Table. Every column created below reads a field of mt, so the whole method
            ' depends on that table being present.
            Dim mt As K062View.K062Table = DirectCast(_tables.Value("K062"), K062View.K062Table)

            ' Each view column gets a K062_-prefixed name and wraps the table column field with
            ' the same suffix. The fourth argument is Nothing for String columns and Date.MinValue
            ' for Date columns. The table uses the same pair of values when it defines those
            ' columns.
            _K062_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K062_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
            ' Columns are added here in alphabetical order of suffix, which is not the table's
            ' order. K062_BEZEICHNUNG comes first and K062_PKEY sixth here, while in K062Table
            ' PKEY comes first and BEZEICHNUNG tenth. Code that pairs view and table columns must
            ' match them by field or name, not by position.
            MyBase.Columns.Add(_K062_BEZEICHNUNGColumn)

            ' Date columns here pass Date.MinValue where the String columns pass Nothing. The
            ' value matches the one each DATUM column gets in the K062Table constructors.
            _K062_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K062_DATUMÄN1", mt.DATUMÄN1Column, Nothing, Date.MinValue)
            MyBase.Columns.Add(_K062_DATUMÄN1Column)

            _K062_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K062_DATUMÄN2", mt.DATUMÄN2Column, Nothing, Date.MinValue)
            MyBase.Columns.Add(_K062_DATUMÄN2Column)

            _K062_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K062_DATUMÄN3", mt.DATUMÄN3Column, Nothing, Date.MinValue)
            MyBase.Columns.Add(_K062_DATUMÄN3Column)

            _K062_DATUMZUColumn = New ModelColumn(Of Date, Date)("K062_DATUMZU", mt.DATUMZUColumn, Nothing, Date.MinValue)
            MyBase.Columns.Add(_K062_DATUMZUColumn)

            ' PKEY is wrapped like every other column. The IsPKey flag is set only on the table
            ' column it points to, not on this view column.
            _K062_PKEYColumn = New ModelColumn(Of String, String)("K062_PKEY", mt.PKEYColumn, Nothing, Nothing)
            MyBase.Columns.Add(_K062_PKEYColumn)

            _K062_USERÄN1Column = New ModelColumn(Of String, String)("K062_USERÄN1", mt.USERÄN1Column, Nothing, Nothing)
            MyBase.Columns.Add(_K062_USERÄN1Column)

            _K062_USERÄN2Column = New ModelColumn(Of String, String)("K062_USERÄN2", mt.USERÄN2Column, Nothing, Nothing)
            MyBase.Columns.Add(_K062_USERÄN2Column)

            _K062_USERÄN3Column = New ModelColumn(Of String, String)("K062_USERÄN3", mt.USERÄN3Column, Nothing, Nothing)
            MyBase.Columns.Add(_K062_USERÄN3Column)

            ' USERZU is added last, so the view holds exactly ten columns, one per K062Table
            ' column.
            _K062_USERZUColumn = New ModelColumn(Of String, String)("K062_USERZU", mt.USERZUColumn, Nothing, Nothing)
            MyBase.Columns.Add(_K062_USERZUColumn)

        End Sub

        '********************************************
        '* Column Properties
        '********************************************
        Public ReadOnly Property K062_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                ' Each getter here returns the field CreateColumns assigned, so it yields Nothing
                ' before that method has run. K062RowView reads and writes every value through
                ' these properties.
                Return _K062_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K062_DATUMÄN1Column As ModelColumn(Of Date, Date)
            Get
                Return _K062_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property K062_DATUMÄN2Column As ModelColumn(Of Date, Date)
            Get
                Return _K062_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property K062_DATUMÄN3Column As ModelColumn(Of Date, Date)
            Get
                Return _K062_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property K062_DATUMZUColumn As ModelColumn(Of Date, Date)
            Get
                Return _K062_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property K062_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K062_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K062_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _K062_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property K062_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _K062_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property K062_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _K062_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property K062_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _K062_USERZUColumn
            End Get
        End Property

        '********************************************
        '* Overrides
        '********************************************
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps the inner row in a K062RowView bound to this view. The cast throws
            ' InvalidCastException for any inner row that is not a K062Row, such as a row from
            ' another table type.
            Return New K062View.K062RowView(Me, DirectCast(innerRow, K062View.K062Table.K062Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Matches NewRow above: both name K062RowView, so a change to one needs the same
                ' change in the other.
                Return GetType(K062View.K062RowView)
            End Get
        End Property

#Region " K062Table "

        Partial Public Class K062Table
            Inherits ObroFen.Data.Specialized.ModelTable

            '********************************************
            '* Columns
            '********************************************
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ReadOnly fields, so only the constructors below can assign them. K062Row's
            ''' properties and the view's wrapping columns both refer to these same objects.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

            '********************************************
            '* Constructors
            '********************************************

            Protected Sub New()
                ' Parameterless constructor used by Clone. It sets up the same ten columns and
                ' calls InitClass, but it never calls CreateChildTables or CreateRelation. A table
                ' built this way therefore starts without child tables or relations.
                MyBase.New("K062")

                ' PKEY is the only column flagged IsPKey. Every Date column gets Date.MinValue as
                ' its second argument and every String column gets Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

                ' AddColumns adds the fields themselves, so it must run after every field above is
                ' assigned. InitClass comes last, once the columns are in place.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(document As K062Document)
                ' Document-bound constructor. Unlike the parameterless one, it builds the child
                ' tables and relations that K062Row's child-row properties and the LastModifiedBy
                ' and Author properties depend on.
                MyBase.New("K062", document)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

                ' The order here is required. Columns come first so PKEY exists for the relations.
                ' Child tables come next so the relation calls can find their REFPKEY columns by
                ' table name. InitClass comes last.
                AddColumns()
                CreateChildTables()

                ' Each relation ties this table's PKEY column to the REFPKEY column of the named
                ' child table. The relation name is this table's name and the child table's name
                ' joined by an underscore, and both calls pass True as the last argument.
                MyBase.CreateRelation("K062_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("K062_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs only after both relations exist, matching the parameterless
                ' constructor, which also calls it last.
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds an empty K062Table through the parameterless constructor and hands it to
                ' InitClone. That constructor creates no child tables or relations, so whatever of
                ' that kind the clone ends up with comes from InitClone.
                Return InitClone(New K062View.K062Table())
            End Function

            Protected Sub AddColumns()
                ' This order fixes the column positions in the table: PKEY first, then each DATUM
                ' column followed by its USER column, then BEZEICHNUNG. The view uses a different,
                ' alphabetical order.
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(DATUMÄN1Column)
                MyBase.Columns.Add(USERÄN1Column)
                MyBase.Columns.Add(DATUMÄN2Column)
                MyBase.Columns.Add(USERÄN2Column)
                MyBase.Columns.Add(DATUMÄN3Column)
                MyBase.Columns.Add(USERÄN3Column)
                MyBase.Columns.Add(DATUMZUColumn)
                MyBase.Columns.Add(USERZUColumn)
                MyBase.Columns.Add(BEZEICHNUNGColumn)

            End Sub

            '********************************************
            '* CreateChildTables
            '********************************************
            Protected Overridable Sub CreateChildTables()
                ' Each child table constructor receives Me as its parent table, and the locals are
                ' not used afterwards. The constructor's CreateRelation calls and K062Row's
                ' child-row properties find these tables by their names. An override must still
                ' create tables under both names, or those lookups have nothing to find.
                Dim userdataenidberTable As New K062View.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New K062View.USERDATZUIDBERTable(Me)
            End Sub

            '********************************************
            '* Overrides
            '********************************************
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The view is built from this table alone through the table-based K062View
                ' constructor. Neither argument is passed on to it.
                Return New K062View(Me)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new K062 row gets initialPrimaryKeyValue in its primary key column. Both child
                ' tables use the row's own RowIdentifier instead.
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Each K062Row made here goes through InitRow before it is returned, so its key
                ' column is already filled when the caller gets it.
                Return InitRow(New K062Table.K062Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K062View.K062Table.K062Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' K062Table reports TK_DOCUMENT, while both child tables report TK_ATTRIBUTE.
                    Return enumTableKind.TK_DOCUMENT
                End Get
            End Property

#Region " K062Row "

            Partial Public Class K062Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As K062Table)
                    ' Every property below casts _container to K062Table, so a K062Row belonging
                    ' to any other kind of container fails with InvalidCastException on first
                    ' property access.
                    MyBase.New(table)
                End Sub

                '********************************************
                '* Properties
                '********************************************
                Public Property PKEY As String
                    Get
                        ' Each typed property reads and writes through the matching column field
                        ' of the owning K062Table. The generic Get and Set take the column object
                        ' itself, not a name or a position.
                        Return [Get](Of String)(DirectCast(_container, K062Table).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, K062Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date properties return whatever the column holds. The DATUM columns were created
                ''' with Date.MinValue as their second argument, where the String columns use
                ''' Nothing.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, K062Table).DATUMÄN1Column)
                    End Get

                    Set(value As Date)
                        [Set](Of Date)(DirectCast(_container, K062Table).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, K062Table).USERÄN1Column)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, K062Table).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, K062Table).DATUMÄN2Column)
                    End Get

                    Set(value As Date)
                        [Set](Of Date)(DirectCast(_container, K062Table).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, K062Table).USERÄN2Column)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, K062Table).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, K062Table).DATUMÄN3Column)
                    End Get

                    Set(value As Date)
                        [Set](Of Date)(DirectCast(_container, K062Table).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, K062Table).USERÄN3Column)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, K062Table).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, K062Table).DATUMZUColumn)
                    End Get

                    Set(value As Date)
                        [Set](Of Date)(DirectCast(_container, K062Table).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, K062Table).USERZUColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, K062Table).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, K062Table).BEZEICHNUNGColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, K062Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the one USERDATAENIDBER row linked to this K062 row, creating and adding
                ''' it when none exists. Reading this property, or anything built on it, can
                ''' therefore change the child table.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Asks for the child table by the name CreateChildTables gave it, and
                        ' assumes a USERDATAENIDBERTable comes back.
                        Dim child_Table As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Gets the child rows whose REFPKEY equals this row's PKEY from the child
                        ' table's index on REFPKEY, rather than scanning every child row.
                        Dim rc As ModelRowCollection = child_Table.[IndexContainer].GetIndex(child_Table.REFPKEYColumn).Rows(PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = Nothing

                        ' If several child rows share this REFPKEY, only the first one in the
                        ' index result is used. If none do, a new one is made in the Else branch.
                        If rc.Count <> 0 Then
                            result = DirectCast(rc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' NewRow runs InitRow, which puts RowIdentifier in the key column. The
                            ' next line replaces it with a new Guid in the "N" format: 32
                            ' hexadecimal digits with no hyphens or braces, against 36 characters
                            ' in the default format.
                            result = DirectCast(child_Table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this row's PKEY lets the index lookup above find
                            ' the row again. For a parent whose PKEY is "A1", the first read adds
                            ' a child with REFPKEY "A1". Once AddRow has made it visible to the
                            ' index, a second read gets a count of 1 and returns that same row.
                            result.REFPKEY = PKEY
                            child_Table.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                Public Property LastModifiedBy As String
                    Get
                        ' Returns VALUEDB of the linked child row, so a first read on a row with
                        ' no child creates one with VALUEDB still unset.
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        ' Fetches the child row once, so the comparison and both writes act on the
                        ' same row. The getter is not run again for each access.
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' Writes only when the comparison helper reports a difference, so
                        ' assigning the current value again leaves the child row untouched.
                        ' VALUEDB and VALUE both receive the same value, so LastModifiedBy and
                        ' LastModifiedBy_DESC agree right after a set.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property

                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Reads VALUE, not VALUEDB. The two match after a set through
                        ' LastModifiedBy but can differ if VALUE is written directly on the child
                        ' row.
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create steps as USERDATAENIDBER_Row, but against the USERDATZUIDBER
                ''' table. The first index hit wins; otherwise a new row is added with a fresh Guid
                ''' key and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim child_Table As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' Searches the REFPKEY index of the USERDATZUIDBER table, which is
                        ' separate from the one USERDATAENIDBER_Row uses, so each child table
                        ' keeps its own row for this PKEY.
                        Dim rc As ModelRowCollection = child_Table.[IndexContainer].GetIndex(child_Table.REFPKEYColumn).Rows(PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = Nothing

                        If rc.Count <> 0 Then
                            result = DirectCast(rc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = DirectCast(child_Table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            child_Table.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                Public Property Author As String
                    Get
                        ' Reads VALUEDB of the USERDATZUIDBER child row, creating that row first
                        ' if this K062 row has none yet.
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' As in LastModifiedBy, a write happens only on a reported difference, and
                        ' VALUEDB and VALUE are kept equal by writing both.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property

                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Returns VALUE of the USERDATZUIDBER child row. It equals Author only as
                        ' long as both columns were last written together through Author's setter.
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class
#End Region

        End Class
#End Region

#Region " USERDATAENIDBER "

        ''' <summary>
        ''' Attribute table whose rows point at K062 rows through REFPKEY. It has thirteen columns
        ''' and the same keying and row shape as USERDATZUIDBERTable; the two differ in table and
        ''' class names.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '********************************************
            '* Columns
            '********************************************
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ReadOnly fields assigned in either constructor. K062Row's lookup goes through
            ''' REFPKEYColumn, and its LastModifiedBy properties use the VALUE and VALUEDB columns
            ''' through the row class.
            ''' </summary>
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

            '********************************************
            '* Constructors
            '********************************************


            Protected Sub New()
                ' Parameterless form used by Clone. Unlike the constructor below, it is not given
                ' a parent table.
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and gets 0 as its second argument. Every other
                ' column is a String column with Nothing.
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

            Public Sub New(parentTable As K062View.K062Table)
                ' Called from K062Table.CreateChildTables with the parent table. The name passed
                ' here is the one K062Table uses in CreateRelation and
                ' GetSafeChildTableProperties, so changing it on this side alone breaks both
                ' lookups.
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

                ' Columns are added before InitClass, the same order K062Table uses.
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds an empty instance through the parameterless constructor and lets
                ' InitClone fill it. That constructor passes no parent table to the base class.
                Return InitClone(New K062View.USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()
                ' PKEY is first and REFPKEY second, then the ID group, then the VALUE group.
                ' USERDATZUIDBERTable adds its columns in the same order.
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            '********************************************
            '* Overrides
            '********************************************
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New child rows start with their RowIdentifier as primary key. When K062Row
                ' creates a child, it overwrites this with a Guid string right after NewRow
                ' returns.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns the row typed as ModelRowBase; K062Row casts it to USERDATAENIDBERRow
                ' before setting PKEY and REFPKEY.
                Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports TK_ATTRIBUTE, while the parent K062Table reports TK_DOCUMENT.
                    Return enumTableKind.TK_ATTRIBUTE
                End Get
            End Property

#Region " USERDATAENIDBERRow "

            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container to USERDATAENIDBERTable, so this row works
                ''' only while it belongs to such a table.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                '********************************************
                '* Properties
                '********************************************
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' REFPKEY holds the PKEY of the owning K062Row, and it is the value
                        ' K062Row's index lookup searches for.
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' VALUE is what LastModifiedBy_DESC returns. LastModifiedBy's setter
                        ' writes it together with VALUEDB.
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get

                    Set(newValue As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' VALUEDB is what LastModifiedBy returns and what its setter compares the
                        ' new value against before writing.
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class
#End Region

#Region " USERDATZUIDBER "

        ''' <summary>
        ''' Second attribute table under K062. It matches USERDATAENIDBERTable column for column,
        ''' and K062Row's Author properties use its VALUE and VALUEDB.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '********************************************
            '* Columns
            '********************************************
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

            '********************************************
            '* Constructors
            '********************************************


            Protected Sub New()
                ' Parameterless form used by Clone below. It calls AddColumns and InitClass but is
                ' given no parent table.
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

            Public Sub New(parentTable As K062View.K062Table)
                ' Receives the parent from K062Table.CreateChildTables. The name here must match
                ' "USERDATZUIDBER" in the parent's CreateRelation call and in
                ' K062Row.USERDATZUIDBER_Row.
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

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone is built through the parameterless constructor, so InitClone receives
                ' a table that has columns but no parent.
                Return InitClone(New K062View.USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            '********************************************
            '* Overrides
            '********************************************
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New rows take RowIdentifier as primary key until K062Row replaces it with a Guid
                ' string in USERDATZUIDBER_Row.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' TK_ATTRIBUTE, the same kind USERDATAENIDBERTable reports.
                    Return enumTableKind.TK_ATTRIBUTE
                End Get
            End Property

#Region " USERDATZUIDBERRow "

            Partial Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Each property below casts _container to USERDATZUIDBERTable, so this row only
                ''' works inside that table type.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                '********************************************
                '* Properties
                '********************************************
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' K062Row's USERDATZUIDBER_Row searches by this value and sets it to the
                        ' parent's PKEY when it creates a row.
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' Author_DESC reads this column, and Author's setter writes it alongside
                        ' VALUEDB.
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get

                    Set(newValue As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Author returns this column, and its setter writes only when the new
                        ' value differs from it.
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class
#End Region

#Region " K062RowView "

        Partial Public Class K062RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives the table column name without the K062_ prefix to
            ''' System.ComponentModel consumers such as property grids and data binding. Code still
            ''' uses the prefixed property name.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property K062_BEZEICHNUNG As String
                Get
                    ' Every property of this row view casts _container to K062View and passes that
                    ' view's column property to Get or Set. The call fails for any other container
                    ' type, and the column argument is Nothing until CreateColumns has run.
                    Return [Get](Of String)(DirectCast(_container, K062View).K062_BEZEICHNUNGColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(_container, K062View).K062_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("DATUMÄN1")>
            Public Property K062_DATUMÄN1 As Date
                Get
                    ' Date values pass through the view column unchanged. The column was created
                    ' with Date.MinValue as its fourth argument.
                    Return [Get](Of Date)(DirectCast(_container, K062View).K062_DATUMÄN1Column)
                End Get

                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, K062View).K062_DATUMÄN1Column, value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property K062_DATUMÄN2 As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, K062View).K062_DATUMÄN2Column)
                End Get

                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, K062View).K062_DATUMÄN2Column, value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property K062_DATUMÄN3 As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, K062View).K062_DATUMÄN3Column)
                End Get

                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, K062View).K062_DATUMÄN3Column, value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property K062_DATUMZU As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, K062View).K062_DATUMZUColumn)
                End Get

                Set(value As Date)
                    [Set](Of Date)(DirectCast(_container, K062View).K062_DATUMZUColumn, value)
                End Set
            End Property

            <DisplayName("PKEY")>
            Public Property K062_PKEY As String
                Get
                    ' Reads the value behind the table's PKEY column, which is the column flagged
                    ' IsPKey and the value child rows copy into REFPKEY.
                    Return [Get](Of String)(DirectCast(_container, K062View).K062_PKEYColumn)
                End Get

                Set(value As String)
                    ' This setter writes only the K062 key column. It does not touch the REFPKEY
                    ' of any child row that K062Row has already created.
                    [Set](Of String)(DirectCast(_container, K062View).K062_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The USER columns exposed here are String columns stored on the K062 row itself. They
            ''' are separate from the VALUEDB strings that LastModifiedBy and Author keep in child
            ''' rows.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property K062_USERÄN1 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, K062View).K062_USERÄN1Column)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(_container, K062View).K062_USERÄN1Column, value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property K062_USERÄN2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, K062View).K062_USERÄN2Column)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(_container, K062View).K062_USERÄN2Column, value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property K062_USERÄN3 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, K062View).K062_USERÄN3Column)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(_container, K062View).K062_USERÄN3Column, value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property K062_USERZU As String
                Get
                    Return [Get](Of String)(DirectCast(_container, K062View).K062_USERZUColumn)
                End Get

                Set(value As String)
                    ' Like every setter in this class, the write goes through the view column to
                    ' the wrapped K062Table column, so it changes the underlying K062Row.
                    [Set](Of String)(DirectCast(_container, K062View).K062_USERZUColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
#End Region

End Namespace

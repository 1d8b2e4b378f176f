' Defines a model view over a table with eight typed columns, along with that table, its row type,
' two child tables that each hold name/value records, and a row view for binding. Building a view
' from a document creates a hierarchical table. That table adds its own columns, constructs both
' child tables with itself as parent, and links its PKEY to each child's REFPKEY before InitClass
' runs. The view finds the table under the name "K496", wraps each table column in a prefixed view
' column in CreateColumns, and wraps each table row in a K496RowView through NewRow. The Author
' and LastModifiedBy properties of a table row read and write a child row that is found by REFPKEY
' or created on first access.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.K496

    ''' <summary>
    ''' View over a K496Table that exposes the table's columns under "K496_"-prefixed names. It
    ''' hands out K496RowView objects, so callers bound to the view see typed properties instead of
    ''' raw table rows.
    ''' </summary>
    Public Class K496View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column declarations"
        ''' <summary>
        ''' Each view column is assigned only in CreateColumns and wraps the table column of the
        ''' same base name. Until CreateColumns has run, these fields and the properties that return
        ''' them are Nothing.
        ''' </summary>
        Protected _K496_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K496_HGRUFARColumn As ModelColumn(Of Double, Double)
        Protected _K496_INFK540Column As ModelColumn(Of Integer, Integer)
        Protected _K496_INFK541Column As ModelColumn(Of Integer, Integer)
        Protected _K496_PKEYColumn As ModelColumn(Of String, String)
        Protected _K496_VERSIONINGColumn As ModelColumn(Of Integer, Integer)
        Protected _K496_VERZEICHNISColumn As ModelColumn(Of String, String)
        Protected _K496_VGRUFARColumn As ModelColumn(Of Double, Double)

#End Region 'Column declarations "

#Region "constructors "
        ''' <summary>
        ''' Builds a fresh hierarchical K496Table for the document, which includes both child tables
        ''' and their relations, and then delegates to the table overload. Each view made this way
        ''' therefore sits on its own new table rather than on a shared one.
        ''' </summary>
        Public Sub New(ByVal document As K496Document)
            Me.New(New K496Table(document))
        End Sub

        Public Sub New(ByVal mt As K496Table)
            ' The name "K496" passed here is also the key that CreateColumns uses to fetch the
            ' table from _tables. Changing it in one place only would make that lookup fail.
            MyBase.New("K496", mt)
        End Sub

        Public Sub New(ByVal parentRow As K496RowView, ByVal relation As ModelRelation)
            ' Child-view overload: the view is tied to a parent row view and the relation that
            ' links it to that row, not to a whole table.
            MyBase.New("K496", parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As K496Table.K496Row, ByVal relation As ModelRelation)
            ' Same as the overload above, but the parent is given as a raw K496Row instead of a
            ' row view.
            MyBase.New("K496", parentRow, relation)
        End Sub


#End Region 'constructors "

#Region "specific functions "
        ''' <summary>
        ''' Wraps each table column in a ModelColumn whose name carries the "K496_" prefix, stores
        ''' it in its field and adds it to Columns. For example, table column "PKEY" becomes view
        ''' column "K496_PKEY". Here the columns are added in alphabetical order of their names,
        ''' while AddColumns in the table adds PKEY first, so positional column access differs
        ''' between the view and the table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The DirectCast throws InvalidCastException if the entry stored under "K496" is not a
            ' K496Table. The constructors register the table under exactly that name.
            Dim tbl As K496Table = DirectCast(_tables.Value("K496"), K496Table)
            _K496_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K496_BEZEICHNUNG", tbl.BEZEICHNUNGColumn)
            ' The field is assigned before it is added, so the property getter and the Columns
            ' collection refer to the same instance.
            [Columns].Add(_K496_BEZEICHNUNGColumn)
            _K496_HGRUFARColumn = New ModelColumn(Of Double, Double)("K496_HGRUFAR", tbl.HGRUFARColumn)
            [Columns].Add(_K496_HGRUFARColumn)
            _K496_INFK540Column = New ModelColumn(Of Integer, Integer)("K496_INFK540", tbl.INFK540Column)
            [Columns].Add(_K496_INFK540Column)
            _K496_INFK541Column = New ModelColumn(Of Integer, Integer)("K496_INFK541", tbl.INFK541Column)
            [Columns].Add(_K496_INFK541Column)
            _K496_PKEYColumn = New ModelColumn(Of String, String)("K496_PKEY", tbl.PKEYColumn)
            [Columns].Add(_K496_PKEYColumn)
            _K496_VERSIONINGColumn = New ModelColumn(Of Integer, Integer)("K496_VERSIONING", tbl.VERSIONINGColumn)
            [Columns].Add(_K496_VERSIONINGColumn)
            _K496_VERZEICHNISColumn = New ModelColumn(Of String, String)("K496_VERZEICHNIS", tbl.VERZEICHNISColumn)
            [Columns].Add(_K496_VERZEICHNISColumn)
            _K496_VGRUFARColumn = New ModelColumn(Of Double, Double)("K496_VGRUFAR", tbl.VGRUFARColumn)
            [Columns].Add(_K496_VGRUFARColumn)
        End Sub

#End Region 'specific functions "

#Region "Columns "
        ''' <summary>
        ''' Returns the view column created in CreateColumns; this pattern repeats for the seven
        ''' properties below. Each one is Nothing if read before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property K496_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _K496_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K496_HGRUFARColumn() As ModelColumn(Of Double, Double)
            Get
                Return _K496_HGRUFARColumn
            End Get
        End Property


        Public ReadOnly Property K496_INFK540Column() As ModelColumn(Of Integer, Integer)
            Get
                Return _K496_INFK540Column
            End Get
        End Property

        Public ReadOnly Property K496_INFK541Column() As ModelColumn(Of Integer, Integer)
            Get
                Return _K496_INFK541Column
            End Get
        End Property

        Public ReadOnly Property K496_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _K496_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K496_VERSIONINGColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K496_VERSIONINGColumn
            End Get
        End Property

        Public ReadOnly Property K496_VERZEICHNISColumn() As ModelColumn(Of String, String)
            Get
                Return _K496_VERZEICHNISColumn
            End Get
        End Property

        Public ReadOnly Property K496_VGRUFARColumn() As ModelColumn(Of Double, Double)
            Get
                Return _K496_VGRUFARColumn
            End Get
        End Property


#End Region 'Columns "

#Region "Custom "
        ''' <summary>
        ''' Wraps an inner table row in a typed row view bound to this view. The DirectCast requires
        ''' innerRow to be a K496Row; any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K496RowView(Me, DirectCast(innerRow, K496Table.K496Row))
        End Function

        ''' <summary>
        ''' Reports K496RowView as the row type, matching the objects that NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K496RowView)
            End Get
        End Property
#End Region 'Custom "

#Region "Base Table Definition"
        ''' <summary>
        ''' Backing table with eight columns. When built for a document, it also owns two child
        ''' tables linked through PKEY.
        ''' </summary>
        Public Class K496Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column declarations"
            ''' <summary>
            ''' All column fields are ReadOnly and set only in the constructors. Both constructors
            ''' must assign every one of them before AddColumns reads them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly VERZEICHNISColumn As ModelColumn(Of String)
            Public ReadOnly INFK540Column As ModelColumn(Of Integer)
            Public ReadOnly INFK541Column As ModelColumn(Of Integer)
            Public ReadOnly VGRUFARColumn As ModelColumn(Of Double)
            Public ReadOnly HGRUFARColumn As ModelColumn(Of Double)
            Public ReadOnly VERSIONINGColumn As ModelColumn(Of Integer)
#End Region 'Column declarations "

#Region "constructors "
            ''' <summary>
            ''' Parameterless constructor, used only by Clone. It creates and adds the columns but
            ''' builds no child tables and no relations, so a table made this way has none from
            ''' construction.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K496")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' PKEY is the only column flagged as primary key; InitRow later writes the initial
                ' key value into this column.
                PKEYColumn.IsPKey = True
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                VERZEICHNISColumn = New ModelColumn(Of String)("VERZEICHNIS")
                ' The Integer and Double columns get a default of 0. The String columns are
                ' created without a default.
                INFK540Column = New ModelColumn(Of Integer)("INFK540", 0)
                INFK541Column = New ModelColumn(Of Integer)("INFK541", 0)
                VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", 0)
                HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", 0)
                VERSIONINGColumn = New ModelColumn(Of Integer)("VERSIONING", 0)

                ' AddColumns must come after every field assignment, because it adds the fields to
                ' Columns; if it ran earlier, Nothing would be added.
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            '''     Hierarchische Tabelle
            ''' </summary>
            Public Sub New(ByVal document As K496Document)
                ' Hierarchical constructor. The sequence is: create the columns, add them, create
                ' the child tables, create the relations, and finally run InitClass.
                MyBase.New("K496", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                VERZEICHNISColumn = New ModelColumn(Of String)("VERZEICHNIS")
                INFK540Column = New ModelColumn(Of Integer)("INFK540", 0)
                INFK541Column = New ModelColumn(Of Integer)("INFK541", 0)
                VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", 0)
                HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", 0)
                VERSIONINGColumn = New ModelColumn(Of Integer)("VERSIONING", 0)

                AddColumns()
                ' The child tables are built before the relations below, so that the Column
                ' lookups by child table name and "REFPKEY" have tables to find.
                CreateChildTables()
                ' Links this table's PKEY to REFPKEY in the USERDATZUIDBER child table. The next
                ' line does the same for USERDATAENIDBER; each relation is named after this table
                ' and the child table.
                CreateRelation("K496_USERDATZUIDBER", [Columns].Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("K496_USERDATAENIDBER", [Columns].Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

#End Region 'constructors "

#Region "clone "

            ''' <summary>
            ''' Clones through the parameterless constructor, so the copy starts with the eight
            ''' columns only. Anything else the copy needs comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K496Table())
            End Function

#End Region 'clone "

#Region "columns "
            ''' <summary>
            ''' Adds the columns in a fixed order with PKEY first, which sets their position in this
            ''' table's Columns.
            ''' </summary>
            Protected Sub AddColumns()
                [Columns].Add(PKEYColumn)
                [Columns].Add(BEZEICHNUNGColumn)
                [Columns].Add(VERZEICHNISColumn)
                [Columns].Add(INFK540Column)
                [Columns].Add(INFK541Column)
                [Columns].Add(VGRUFARColumn)
                [Columns].Add(HGRUFARColumn)
                [Columns].Add(VERSIONINGColumn)
            End Sub
#End Region 'columns "

#Region "Child Table "
            ''' <summary>
            ''' Constructs each child table with this table as its parent. The instances are not
            ''' kept in fields; rows reach them later by name through GetSafeChildTableProperties.
            ''' Because the method is Overridable, a subclass can add further children.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As ObroFen.Data.ModelTable
                childTable = New USERDATZUIDBERTable(Me)
                childTable = New USERDATAENIDBERTable(Me)
            End Sub

#End Region 'Child Table "

            ''' <summary>
            ''' Ignores parentRelation and parentRow, and each call returns a new top-level K496View
            ''' over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K496View(Me)
            End Function

#Region "Row "
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Sets the primary key of a new row to initialPrimaryKeyValue. The child tables
                ' instead use the row's RowIdentifier.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a typed row and initializes its key, but does not add it to the table.
                ' The child-row getters below show the pattern of calling AddRow afterwards.
                Return InitRow(New K496Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K496Row)
                End Get
            End Property

#End Region 'Row "
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Marks this as the base table; the two child tables report eBaseDataTable
                    ' instead.
                    Return enumTableKind.eBaseTable
                End Get
            End Property

#Region "Base Row Definition"
            ''' <summary>
            ''' Typed row of K496Table. Each property casts _container to K496Table to reach its
            ''' column, so the row must belong to a K496Table or every access throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class K496Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As K496Table)
                    MyBase.New(table)
                End Sub

#Region "Columns"
                ''' <summary>
                ''' PKEY is the value that the child-row getters look up in each child table's
                ''' REFPKEY index, and it is copied into REFPKEY of any child row they create.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, K496Table).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, K496Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return [Get](DirectCast(_container, K496Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, K496Table).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                Public Property VERZEICHNIS() As String
                    Get
                        Return [Get](DirectCast(_container, K496Table).VERZEICHNISColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, K496Table).VERZEICHNISColumn, Value)
                    End Set
                End Property

                Public Property INFK540() As Integer
                    Get
                        Return [Get](DirectCast(_container, K496Table).INFK540Column)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](DirectCast(_container, K496Table).INFK540Column, Value)
                    End Set
                End Property

                Public Property INFK541() As Integer
                    Get
                        Return [Get](DirectCast(_container, K496Table).INFK541Column)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](DirectCast(_container, K496Table).INFK541Column, Value)
                    End Set
                End Property

                Public Property VGRUFAR() As Double
                    Get
                        Return [Get](DirectCast(_container, K496Table).VGRUFARColumn)
                    End Get
                    Set(ByVal Value As Double)
                        [Set](DirectCast(_container, K496Table).VGRUFARColumn, Value)
                    End Set
                End Property

                Public Property HGRUFAR() As Double
                    Get
                        Return [Get](DirectCast(_container, K496Table).HGRUFARColumn)
                    End Get
                    Set(ByVal Value As Double)
                        [Set](DirectCast(_container, K496Table).HGRUFARColumn, Value)
                    End Set
                End Property

                Public Property VERSIONING() As Integer
                    Get
                        Return [Get](DirectCast(_container, K496Table).VERSIONINGColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](DirectCast(_container, K496Table).VERSIONINGColumn, Value)
                    End Set
                End Property

#End Region 'Columns

#Region "Childtable USERDATZUIDBER "

                ''' <summary>
                ''' Get-or-create access to the USERDATZUIDBER record of this row. It looks up the
                ''' child table by name, queries its REFPKEY index with this row's PKEY, and returns
                ''' the first match. If several rows match, only the first is ever used. If none
                ''' matches, it creates, links and adds a new child row, so merely reading this
                ''' property can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim tbl As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' NewRow here runs the child table's InitRow, which puts RowIdentifier
                            ' into the child's PKEY before the next line replaces it.
                            Dim newBaseTableRow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(tbl.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Gives the new child row a GUID key in "N" format, that is, 32
                            ' hexadecimal digits without hyphens, in place of the RowIdentifier
                            ' set by InitRow.
                            newBaseTableRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Linking the child's REFPKEY to this row's PKEY is what lets the
                            ' index lookup above find this child row on later reads.
                            newBaseTableRow.REFPKEY = PKEY
                            ' The row is added before being returned. Without this, the lookup
                            ' would never find it, and each read would create another detached
                            ' row.
                            tbl.AddRow(newBaseTableRow)
                            Return newBaseTableRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the child row. The setter writes value into both
                ''' VALUEDB and VALUE, but only when CommonFunctions.Compare.String reports that it
                ''' differs from the current VALUEDB. For example, if VALUEDB is "a", setting "b"
                ''' makes both fields "b"; setting "a" writes nothing.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates USERDATZUIDBER_Row once. The comparison and both writes
                        ' therefore hit the same child row and run only one lookup.
                        With USERDATZUIDBER_Row
                            ' Because only VALUEDB is compared, a VALUE that was changed
                            ' separately is left alone when the new value equals VALUEDB. Example:
                            ' with VALUEDB "a" and VALUE "x", setting "a" leaves VALUE as "x".
                            If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the child row. The Author setter keeps VALUE equal to VALUEDB,
                ''' but direct writes to the child row can make the two differ. Reading this
                ''' property also creates the child row if it is missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region 'Childtable USERDATZUIDBER "

#Region "Childtable USERDATAENIDBER "

                ''' <summary>
                ''' Same get-or-create pattern as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
                ''' child table: look up by REFPKEY equal to this row's PKEY, return the first
                ''' match, or else add a new row with a GUID key and return that.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim tbl As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            Dim newBaseTableRow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(tbl.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Replaces the RowIdentifier key from InitRow with a 32-digit
                            ' hexadecimal GUID string.
                            newBaseTableRow.PKEY = Guid.NewGuid().ToString("N")
                            newBaseTableRow.REFPKEY = PKEY
                            ' Adding the row makes the next REFPKEY lookup return this row instead
                            ' of creating another one.
                            tbl.AddRow(newBaseTableRow)
                            Return newBaseTableRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the USERDATAENIDBER child row. Writes go to both VALUEDB and
                ''' VALUE, and only when the new value differs from VALUEDB by
                ''' CommonFunctions.Compare.String.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block resolves the child row once, so one lookup, or at most
                        ' one creation, serves both the comparison and the writes.
                        With USERDATAENIDBER_Row
                            If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the same child row. Like the other child-backed properties, it
                ''' adds a child row the first time it is read on a row without one.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region 'Childtable USERDATAENIDBER "


            End Class 'Row 
#End Region ' Row
        End Class 'Table 

#End Region 'Base Table Definition

#Region "USERDATZUIDBER Child Table Definition"
        ''' <summary>
        ''' Child table of K496Table. Its rows carry a REFPKEY that points at a parent PKEY, plus ID
        ''' and VALUE columns in several variants. K496Row reads and writes only VALUEDB and VALUE
        ''' through Author and Author_DESC.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
#Region "Column declarations "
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

#End Region 'Column declarations "

#Region "constructors "

            ''' <summary>
            ''' Parameterless constructor, used only by Clone. It builds the same thirteen columns
            ''' but has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As K496Table)
                ' The overload that K496Table.CreateChildTables calls, passing the parent. The
                ' table name "USERDATZUIDBER" must match the name used by the relation and by
                ' GetSafeChildTableProperties.
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is the only non-string column and the only one with a default, which is 0.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

#End Region 'constructors "

#Region "clone "

            ''' <summary>
            ''' Copies through the parentless constructor, so the clone starts without a parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

#End Region 'clone "

#Region "columns "
            ''' <summary>
            ''' Adds the columns in a fixed order, with PKEY first and REFPKEY second.
            ''' </summary>
            Protected Sub AddColumns()
                [Columns].Add(PKEYColumn)
                [Columns].Add(REFPKEYColumn)
                [Columns].Add(IDXColumn)
                [Columns].Add(IDColumn)
                [Columns].Add(IDFICColumn)
                [Columns].Add(IDQMODEColumn)
                [Columns].Add(IDINFOCONDPARAMColumn)
                [Columns].Add(IDDBColumn)
                [Columns].Add(VALUEColumn)
                [Columns].Add(VALUEFICColumn)
                [Columns].Add(VALUEQMODEColumn)
                [Columns].Add(VALUEINFOCONDPARAMColumn)
                [Columns].Add(VALUEDBColumn)
            End Sub
#End Region 'columns "

#Region "Row "
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Uses the row's RowIdentifier as its initial primary key. K496Row's get-or-create
                ' getter then overwrites it with a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                ' Returns an initialized row that is not yet added to the table; the caller has to
                ' call AddRow.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

#End Region 'Row "
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' eBaseDataTable distinguishes this child table from the eBaseTable kind
                    ' reported by K496Table.
                    Return enumTableKind.eBaseDataTable
                End Get
            End Property

#Region "Childtable USERDATZUIDBER Row Definition"
            ''' <summary>
            ''' Typed row of the child table. Every accessor casts _container to
            ''' USERDATZUIDBERTable, so the row must belong to that table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the owning K496Row. K496Row finds this row by querying the
                ''' REFPKEY index with its own PKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what Author_DESC returns. The Author setter writes the same string here
                ''' as into VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what Author returns and what its setter compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region 'Columns

            End Class 'Row
#End Region ' Row
        End Class 'Table
#End Region 'USERDATZUIDBER Child Table Definition

#Region "USERDATAENIDBER Child Table Definition"
        ''' <summary>
        ''' Second child table, identical in columns and behaviour to USERDATZUIDBERTable. It has
        ''' its own name so that it gets its own relation and lookup. K496Row reaches it through
        ''' LastModifiedBy and LastModifiedBy_DESC.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
#Region "Column declarations "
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

#End Region 'Column declarations "

#Region "constructors "

            ''' <summary>
            ''' Parentless constructor that only Clone uses; it has the same thirteen columns as the
            ''' parented overload.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As K496Table)
                ' Created by K496Table.CreateChildTables with that table as parent. The name
                ' "USERDATAENIDBER" must match the relation and the GetSafeChildTableProperties
                ' lookup.
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

#End Region 'constructors "

#Region "clone "

            ''' <summary>
            ''' The clone is built without a parent table, through the protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

#End Region 'clone "

#Region "columns "
            ''' <summary>
            ''' Adds the columns in a fixed order that starts with PKEY and REFPKEY, the same order
            ''' as in the other child table.
            ''' </summary>
            Protected Sub AddColumns()
                [Columns].Add(PKEYColumn)
                [Columns].Add(REFPKEYColumn)
                [Columns].Add(IDXColumn)
                [Columns].Add(IDColumn)
                [Columns].Add(IDFICColumn)
                [Columns].Add(IDQMODEColumn)
                [Columns].Add(IDINFOCONDPARAMColumn)
                [Columns].Add(IDDBColumn)
                [Columns].Add(VALUEColumn)
                [Columns].Add(VALUEFICColumn)
                [Columns].Add(VALUEQMODEColumn)
                [Columns].Add(VALUEINFOCONDPARAMColumn)
                [Columns].Add(VALUEDBColumn)
            End Sub
#End Region 'columns "

#Region "Row "
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Sets the initial key to RowIdentifier; USERDATAENIDBER_Row replaces it with a
                ' GUID string when it creates a row.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                ' The returned row is not yet in the table; USERDATAENIDBER_Row adds it with
                ' AddRow.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

#End Region 'Row "
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Reports eBaseDataTable, like the other child table.
                    Return enumTableKind.eBaseDataTable
                End Get
            End Property

#Region "Childtable USERDATAENIDBER Row Definition"
            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable. Each accessor casts _container to that table to
            ''' reach its column.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Contains the owning K496Row's PKEY and serves as the key of the index lookup in
                ''' USERDATAENIDBER_Row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the text that LastModifiedBy_DESC returns; the LastModifiedBy setter
                ''' keeps it in step with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value returned by LastModifiedBy and compared in its setter.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region 'Columns

            End Class 'Row
#End Region ' Row
        End Class 'Table
#End Region 'USERDATAENIDBER Child Table Definition

#Region "RowView definition"
        Partial Public Class K496RowView
            Inherits ModelRowView

#Region "Columns"
            ''' <summary>
            ''' DisplayName shows the bare column name without the "K496_" prefix wherever the
            ''' attribute is read. Each property reads or writes through the view column of the
            ''' owning K496View, so the row view must belong to a K496View.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K496_BEZEICHNUNG() As String
                Get
                    Return [Get](DirectCast(_container, K496View).K496_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K496View).K496_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HGRUFAR")>
            Public Property K496_HGRUFAR() As Double
                Get
                    Return [Get](DirectCast(_container, K496View).K496_HGRUFARColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](DirectCast(_container, K496View).K496_HGRUFARColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INFK540")>
            Public Property K496_INFK540() As Integer
                Get
                    Return [Get](DirectCast(_container, K496View).K496_INFK540Column)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, K496View).K496_INFK540Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INFK541")>
            Public Property K496_INFK541() As Integer
                Get
                    Return [Get](DirectCast(_container, K496View).K496_INFK541Column)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, K496View).K496_INFK541Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing here changes the parent PKEY through the view. Child rows are found by
            ''' REFPKEY matching this value, so a child row created under the old key no longer
            ''' matches the new one.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property K496_PKEY() As String
                Get
                    Return [Get](DirectCast(_container, K496View).K496_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K496View).K496_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERSIONING")>
            Public Property K496_VERSIONING() As Integer
                Get
                    Return [Get](DirectCast(_container, K496View).K496_VERSIONINGColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, K496View).K496_VERSIONINGColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VERZEICHNIS")>
            Public Property K496_VERZEICHNIS() As String
                Get
                    Return [Get](DirectCast(_container, K496View).K496_VERZEICHNISColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, K496View).K496_VERZEICHNISColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VGRUFAR")>
            Public Property K496_VGRUFAR() As Double
                Get
                    Return [Get](DirectCast(_container, K496View).K496_VGRUFARColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](DirectCast(_container, K496View).K496_VGRUFARColumn, value)
                End Set
            End Property

#End Region 'Columns

        End Class 'RowView
#End Region ' RowView
    End Class 'View

End Namespace

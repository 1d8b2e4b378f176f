' Describes one table, K046, of a typed in-memory model and the row class that wraps each of its
' records. The table's constructor works in a fixed order: it builds 31 typed columns, registers
' them, creates sixteen child tables and links each child's REFPKEY column to this table's PKEY
' column. K046Row exposes each column as a typed property that reads and writes through the owning
' table's column objects. Child records are reached through accessors that look up child rows
' whose REFPKEY equals the row's PKEY. Most of these accessors create a missing child row on first
' access, so reading them can add rows.
Namespace BaseTypes.P6.K046
    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class K046Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The order of steps matters. Columns must be assigned before AddColumns registers
            ''' them. The child tables must exist before the CreateRelation calls refer to them by
            ''' name. InitClass runs last, when columns, child tables and relations are all in
            ''' place.
            ''' </summary>
            Public Sub New(ByVal document As K046Document)
                MyBase.New("K046", document)

                ' Each column is typed through ModelColumn(Of T) and named with the same text as
                ' the K046Row property that reads it. A new column needs an assignment here, an
                ' Add in AddColumns and a property in K046Row.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                ' PKEY is the only column flagged as key here. It is also the parent side of every
                ' relation below, and K046Row uses it to find its child rows.
                PKEYColumn.IsPKey = True
                ' DATUMÄN1 to DATUMÄN3 and DATUMZU are the only Date columns. Each is created
                ' directly before a String column whose name starts with USER.
                DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1")
                USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2")
                USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3")
                USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU")
                USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                WOFLABSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WOFLABS")
                ' From here on the column types alternate between Integer and String. The K046Row
                ' property for each column must declare the same type as the column.
                AMTAZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AMTAZ")
                NAMIZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("NAMIZ")
                ANLASSColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANLASS")
                GEBZHLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GEBZHL")
                MANTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MANTEXT")
                AUTOWNOTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWNOT")
                UEBDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UEBDAT")
                GERAZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GERAZ")
                WEITERTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WEITERTEXT")
                MANUELLTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MANUELLTEXT")
                KENNMASKColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KENNMASK")
                TXBLOVISColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TXBLOVIS")
                WKEINDIALOGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WKEINDIALOG")
                ZTDIFFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ZTDIFF")
                AUTOWNOT2Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWNOT2")
                BEZAUSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZAUSL")
                ZTAUFWColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ZTAUFW")
                TXID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TXID2")
                TXID3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TXID3")
                ALERTDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ALERTDATE")
                ' AddColumns reads the fields assigned above, so it must not be moved before them.
                AddColumns()

                ' The relation calls below look up "K046ST01", "AMTAZID" and the other child names
                ' with Column(tableName, "REFPKEY"), so the child tables are created first.
                CreateChildTables()

                ' All sixteen relations follow one pattern. The name is "K046_" plus the child
                ' table name, the parent column is this table's PKEY, the child column is that
                ' table's REFPKEY, and the last argument is True. A child table added to
                ' CreateChildTables needs a matching line here.
                CreateRelation("K046_K046ST01", Columns.Column("PKEY"), Column("K046ST01", "REFPKEY"), True)
                CreateRelation("K046_AMTAZID", Columns.Column("PKEY"), Column("AMTAZID", "REFPKEY"), True)
                CreateRelation("K046_BEAZUOEL01", Columns.Column("PKEY"), Column("BEAZUOEL01", "REFPKEY"), True)
                CreateRelation("K046_BEAZUOEL02", Columns.Column("PKEY"), Column("BEAZUOEL02", "REFPKEY"), True)
                CreateRelation("K046_BEAZUOEL03", Columns.Column("PKEY"), Column("BEAZUOEL03", "REFPKEY"), True)
                CreateRelation("K046_BEAZUOEL04", Columns.Column("PKEY"), Column("BEAZUOEL04", "REFPKEY"), True)
                CreateRelation("K046_FRINST", Columns.Column("PKEY"), Column("FRINST", "REFPKEY"), True)
                CreateRelation("K046_KATEG", Columns.Column("PKEY"), Column("KATEG", "REFPKEY"), True)
                CreateRelation("K046_NAMIZID1", Columns.Column("PKEY"), Column("NAMIZID1", "REFPKEY"), True)
                CreateRelation("K046_NAMIZID2", Columns.Column("PKEY"), Column("NAMIZID2", "REFPKEY"), True)
                CreateRelation("K046_NAMIZID3", Columns.Column("PKEY"), Column("NAMIZID3", "REFPKEY"), True)
                CreateRelation("K046_TXID", Columns.Column("PKEY"), Column("TXID", "REFPKEY"), True)
                CreateRelation("K046_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("K046_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("K046_WOFLID", Columns.Column("PKEY"), Column("WOFLID", "REFPKEY"), True)
                CreateRelation("K046_ZTDIFFEINH", Columns.Column("PKEY"), Column("ZTDIFFEINH", "REFPKEY"), True)
                ' InitClass is called only after all columns, child tables and relations have been
                ' set up.
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a clone of the table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from a fresh K046Table instance. InitClone then fills it from
                ' this table, and its result is returned.
                Return InitClone(New K046View.K046Table)
            End Function
            ''' <summary>
            ''' Registers the 31 column fields in the same order as the constructor creates them. A
            ''' field that is assigned but never added here is not part of Columns.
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
                Columns.Add(WOFLABSColumn)
                Columns.Add(AMTAZColumn)
                Columns.Add(NAMIZColumn)
                Columns.Add(ANLASSColumn)
                Columns.Add(GEBZHLColumn)
                Columns.Add(MANTEXTColumn)
                Columns.Add(AUTOWNOTColumn)
                Columns.Add(UEBDATColumn)
                Columns.Add(GERAZColumn)
                Columns.Add(WEITERTEXTColumn)
                Columns.Add(MANUELLTEXTColumn)
                Columns.Add(KENNMASKColumn)
                Columns.Add(TXBLOVISColumn)
                Columns.Add(WKEINDIALOGColumn)
                Columns.Add(ZTDIFFColumn)
                Columns.Add(AUTOWNOT2Column)
                Columns.Add(BEZAUSLColumn)
                Columns.Add(ZTAUFWColumn)
                Columns.Add(TXID2Column)
                Columns.Add(TXID3Column)
                Columns.Add(ALERTDATEColumn)
            End Sub
            ''' <summary>
            ''' Builds one child table per relation in the constructor, sixteen in all, and passes
            ''' this table to each constructor. Because the method is Overridable, a derived class
            ''' that changes this set must still supply every table name that the CreateRelation
            ''' calls ask for.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' K046ST01 is the only child table type taken from K046ST01View. The other fifteen
                ' are nested in K046View.
                Dim temp_K046ST01 As K046ST01View.K046ST01Table = New K046ST01View.K046ST01Table(Me)
                Dim temp_AMTAZID As K046View.AMTAZIDTable = New K046View.AMTAZIDTable(Me)
                Dim temp_BEAZUOEL01 As K046View.BEAZUOEL01Table = New K046View.BEAZUOEL01Table(Me)
                Dim temp_BEAZUOEL02 As K046View.BEAZUOEL02Table = New K046View.BEAZUOEL02Table(Me)
                Dim temp_BEAZUOEL03 As K046View.BEAZUOEL03Table = New K046View.BEAZUOEL03Table(Me)
                Dim temp_BEAZUOEL04 As K046View.BEAZUOEL04Table = New K046View.BEAZUOEL04Table(Me)
                Dim temp_FRINST As K046View.FRINSTTable = New K046View.FRINSTTable(Me)
                Dim temp_KATEG As K046View.KATEGTable = New K046View.KATEGTable(Me)
                Dim temp_NAMIZID1 As K046View.NAMIZID1Table = New K046View.NAMIZID1Table(Me)
                Dim temp_NAMIZID2 As K046View.NAMIZID2Table = New K046View.NAMIZID2Table(Me)
                Dim temp_NAMIZID3 As K046View.NAMIZID3Table = New K046View.NAMIZID3Table(Me)
                Dim temp_TXID As K046View.TXIDTable = New K046View.TXIDTable(Me)
                Dim temp_USERDATAENIDBER As K046View.USERDATAENIDBERTable = New K046View.USERDATAENIDBERTable(Me)
                Dim temp_USERDATZUIDBER As K046View.USERDATZUIDBERTable = New K046View.USERDATZUIDBERTable(Me)
                Dim temp_WOFLID As K046View.WOFLIDTable = New K046View.WOFLIDTable(Me)
                Dim temp_ZTDIFFEINH As K046View.ZTDIFFEINHTable = New K046View.ZTDIFFEINHTable(Me)
            End Sub
            ''' <summary>
            ''' Both arguments are ignored. Every call returns a new K046View built around this
            ''' table, whatever the parent relation or row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New K046View(Me)
            End Function
            ''' <summary>
            ''' Every row made by NewRow passes through here. Its primary key column is set to the
            ''' shared initialPrimaryKeyValue before the caller sees the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function
            ''' <summary>
            ''' The row is created and initialised but not added. Callers add it themselves, as the
            ''' child accessors in K046Row do with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New K046Row(Me))
            End Function
            ''' <summary>
            ''' Reports K046Row, the type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K046Row)
                End Get
            End Property
            ''' <summary>
            ''' String is returned as this table's kind, which matches the String type of its PKEY
            ''' column.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.[String]
                End Get
            End Property
            Partial Public Class K046Row
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Each property below casts _container to K046Table. A row whose container is some
                ''' other table type fails with an InvalidCastException on its first property
                ''' access.
                ''' </summary>
                Public Sub New(ByVal table As K046Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Every child accessor looks up children by this value. If PKEY changes after
                ''' child rows exist, their REFPKEY no longer matches, and the get-or-create
                ''' accessors will add fresh children for the new key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The getter passes the table's PKEYColumn object to [Get] rather than a
                        ' name. The property therefore always reads the column registered in
                        ' AddColumns.
                        Return [Get](CType(_container, K046Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The Date properties follow the same read/write pattern through their Date
                ''' columns. The value is handed to [Set] unchanged.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return [Get](CType(_container, K046Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, K046Table).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Property USERÄN1 As String
                    Get
                        Return [Get](CType(_container, K046Table).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).USERÄN1Column, value)
                    End Set
                End Property
                Public Property DATUMÄN2 As Date
                    Get
                        Return [Get](CType(_container, K046Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, K046Table).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Property USERÄN2 As String
                    Get
                        Return [Get](CType(_container, K046Table).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).USERÄN2Column, value)
                    End Set
                End Property
                Public Property DATUMÄN3 As Date
                    Get
                        Return [Get](CType(_container, K046Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, K046Table).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Property USERÄN3 As String
                    Get
                        Return [Get](CType(_container, K046Table).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).USERÄN3Column, value)
                    End Set
                End Property
                Public Property DATUMZU As Date
                    Get
                        Return [Get](CType(_container, K046Table).DATUMZUColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, K046Table).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU As String
                    Get
                        Return [Get](CType(_container, K046Table).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).USERZUColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, K046Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property WOFLABS As String
                    Get
                        Return [Get](CType(_container, K046Table).WOFLABSColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).WOFLABSColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The Integer properties from here on follow the same pattern, each bound to its
                ''' own Integer column.
                ''' </summary>
                Public Property AMTAZ As Integer
                    Get
                        Return [Get](CType(_container, K046Table).AMTAZColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).AMTAZColumn, value)
                    End Set
                End Property
                Public Property NAMIZ As Integer
                    Get
                        Return [Get](CType(_container, K046Table).NAMIZColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).NAMIZColumn, value)
                    End Set
                End Property
                Public Property ANLASS As Integer
                    Get
                        Return [Get](CType(_container, K046Table).ANLASSColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).ANLASSColumn, value)
                    End Set
                End Property
                Public Property GEBZHL As Integer
                    Get
                        Return [Get](CType(_container, K046Table).GEBZHLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).GEBZHLColumn, value)
                    End Set
                End Property
                Public Property MANTEXT As Integer
                    Get
                        Return [Get](CType(_container, K046Table).MANTEXTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).MANTEXTColumn, value)
                    End Set
                End Property
                Public Property AUTOWNOT As Integer
                    Get
                        Return [Get](CType(_container, K046Table).AUTOWNOTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).AUTOWNOTColumn, value)
                    End Set
                End Property
                Public Property UEBDAT As Integer
                    Get
                        Return [Get](CType(_container, K046Table).UEBDATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).UEBDATColumn, value)
                    End Set
                End Property
                Public Property GERAZ As Integer
                    Get
                        Return [Get](CType(_container, K046Table).GERAZColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).GERAZColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' WEITERTEXT and MANUELLTEXT are String columns that sit between the Integer
                ''' columns GERAZ and TXBLOVIS.
                ''' </summary>
                Public Property WEITERTEXT As String
                    Get
                        Return [Get](CType(_container, K046Table).WEITERTEXTColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).WEITERTEXTColumn, value)
                    End Set
                End Property
                Public Property MANUELLTEXT As String
                    Get
                        Return [Get](CType(_container, K046Table).MANUELLTEXTColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).MANUELLTEXTColumn, value)
                    End Set
                End Property
                Public Property KENNMASK As String
                    Get
                        Return [Get](CType(_container, K046Table).KENNMASKColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).KENNMASKColumn, value)
                    End Set
                End Property
                Public Property TXBLOVIS As Integer
                    Get
                        Return [Get](CType(_container, K046Table).TXBLOVISColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).TXBLOVISColumn, value)
                    End Set
                End Property
                Public Property WKEINDIALOG As Integer
                    Get
                        Return [Get](CType(_container, K046Table).WKEINDIALOGColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).WKEINDIALOGColumn, value)
                    End Set
                End Property
                Public Property ZTDIFF As Integer
                    Get
                        Return [Get](CType(_container, K046Table).ZTDIFFColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).ZTDIFFColumn, value)
                    End Set
                End Property
                Public Property AUTOWNOT2 As Integer
                    Get
                        Return [Get](CType(_container, K046Table).AUTOWNOT2Column)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).AUTOWNOT2Column, value)
                    End Set
                End Property
                Public Property BEZAUSL As String
                    Get
                        Return [Get](CType(_container, K046Table).BEZAUSLColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).BEZAUSLColumn, value)
                    End Set
                End Property
                Public Property ZTAUFW As String
                    Get
                        Return [Get](CType(_container, K046Table).ZTAUFWColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).ZTAUFWColumn, value)
                    End Set
                End Property
                Public Property TXID2 As String
                    Get
                        Return [Get](CType(_container, K046Table).TXID2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).TXID2Column, value)
                    End Set
                End Property
                Public Property TXID3 As String
                    Get
                        Return [Get](CType(_container, K046Table).TXID3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, K046Table).TXID3Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' ALERTDATE is held as an Integer, not a Date, so callers get and set a number
                ''' here.
                ''' </summary>
                Public Property ALERTDATE As Integer
                    Get
                        Return [Get](CType(_container, K046Table).ALERTDATEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, K046Table).ALERTDATEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' As the default property, this is a zero-based indexer over the K046ST01 rows
                ''' whose REFPKEY equals this row's PKEY. If the index is in range, the existing row
                ''' is returned. If not, Nothing is returned, unless ensureRow is True, in which
                ''' case rows are appended until the index exists.
                ''' </summary>
                Default Public ReadOnly Property [K046ST01_Row](ByVal rowIndex As Integer,
                                                    Optional ByVal ensureRow As Boolean = False) As K046ST01View.K046ST01Table.K046ST01Row
                    Get
                        ' The child table is fetched by the name "K046ST01" and cast to its
                        ' concrete type. The cast fails if the registered table is of another
                        ' type.
                        Dim childTable As K046ST01View.K046ST01Table = CType(GetSafeChildTableProperties("K046ST01"), K046ST01View.K046ST01Table)
                        ' The With block captures the collection of K046ST01 rows indexed under
                        ' this PKEY once. All later uses of .Count and .Item in the block refer to
                        ' that same collection.
                        With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                            ' This branch handles an index that is already present. For example,
                            ' with three child rows, rowIndex 2 returns the third row and nothing
                            ' is created.
                            If .Count > rowIndex Then
                                Return CType(.Item(rowIndex), K046ST01View.K046ST01Table.K046ST01Row)
                            Else
                                ' Without ensureRow, an index that is out of range returns Nothing
                                ' instead of adding rows.
                                If ensureRow Then
                                    Do
                                        Dim resultRow As K046ST01View.K046ST01Table.K046ST01Row = CType(childTable.NewRow, K046ST01View.K046ST01Table.K046ST01Row)
                                        ' Each new child gets a fresh key. The "N" format gives 32
                                        ' hexadecimal digits without hyphens.
                                        resultRow.PKEY = Guid.NewGuid.ToString("N")
                                        resultRow.REFPKEY = PKEY
                                        ' IDX is set to the current count, so appended rows are
                                        ' numbered consecutively after the existing ones. With two
                                        ' rows present, the new rows get IDX 2, 3 and so on.
                                        resultRow.IDX = .Count
                                        childTable.AddRow(resultRow)
                                    Loop While .Count <= rowIndex
                                    ' The recursive call omits ensureRow, so it defaults to False.
                                    ' It returns the row now at rowIndex and cannot start another
                                    ' round of additions.
                                    Return [K046ST01_Row](rowIndex)
                                Else
                                    ' Nothing is the only result for a missing index when the
                                    ' caller did not ask for rows to be created.
                                    Return Nothing
                                End If
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Returns every K046ST01 row linked to this PKEY, in the order the REFPKEY index
                ''' holds them. Unlike the indexer above, this property never creates rows.
                ''' </summary>
                Public ReadOnly Property [K046ST01_Rows]() As IEnumerable(Of K046ST01View.K046ST01Table.K046ST01Row)
                    Get
                        Dim childTable As K046ST01View.K046ST01Table = CType(GetSafeChildTableProperties("K046ST01"), K046ST01View.K046ST01Table)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of K046ST01View.K046ST01Table.K046ST01Row)
                    End Get
                End Property
                ''' <summary>
                ''' A get-or-create accessor for the single AMTAZID child row. If no child with this
                ''' PKEY exists, one is created, so even read-only callers can add a row to the
                ''' AMTAZID table.
                ''' </summary>
                Public ReadOnly Property [AMTAZID_Row]() As K046View.AMTAZIDTable.AMTAZIDRow
                    Get
                        Dim childTable As K046View.AMTAZIDTable = CType(GetSafeChildTableProperties("AMTAZID"), K046View.AMTAZIDTable)
                        With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                            ' When several AMTAZID rows share this REFPKEY, only the first one in
                            ' the index is ever returned.
                            If .Count <> 0 Then
                                Return CType(.Item(0), K046View.AMTAZIDTable.AMTAZIDRow)
                            Else
                                Dim resultRow As K046View.AMTAZIDTable.AMTAZIDRow = CType(childTable.NewRow, K046View.AMTAZIDTable.AMTAZIDRow)
                                ' The new child gets a 32-digit "N" format GUID as its key and
                                ' this row's PKEY as REFPKEY, which links it back through the
                                ' K046_AMTAZID relation.
                                resultRow.PKEY = Guid.NewGuid.ToString("N")
                                resultRow.REFPKEY = PKEY
                                childTable.AddRow(resultRow)
                                ' After AddRow, the property calls itself, expecting the REFPKEY
                                ' index to contain the new row. The second call then takes the
                                ' non-empty branch and returns that row.
                                Return [AMTAZID_Row]
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the stored value held in the AMTAZID child row's VALUEDB. Both
                ''' the getter and the setter go through AMTAZID_Row, so either one may create the
                ''' child row first.
                ''' </summary>
                Public Property [AMTAZID] As String
                    Get
                        Return [AMTAZID_Row].VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With [AMTAZID_Row]
                            ' Both fields are written only when Compare.String reports a
                            ' difference between the stored VALUEDB and the new value. An equal
                            ' value leaves VALUEDB and VALUE untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the same raw value as VALUEDB. After a
                                ' change through this setter, AMTAZID and AMTAZID_DESC return the
                                ' same string.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE field of the AMTAZID child row, which the setter above keeps
                ''' equal to VALUEDB whenever it writes. Like the other accessors, reading it can
                ''' create the child row.
                ''' </summary>
                Public ReadOnly Property [AMTAZID_DESC] As String
                    Get
                        Return [AMTAZID_Row].VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same get-or-create pattern as AMTAZID_Row, applied to the BEAZUOEL01 child
                ''' table. The first matching row is returned, or a new one keyed by a fresh GUID
                ''' and linked by REFPKEY is added.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL01_Row]() As K046View.BEAZUOEL01Table.BEAZUOEL01Row
                    Get
                        Dim childTable As K046View.BEAZUOEL01Table = CType(GetSafeChildTableProperties("BEAZUOEL01"), K046View.BEAZUOEL01Table)
                        With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return CType(.Item(0), K046View.BEAZUOEL01Table.BEAZUOEL01Row)
                            Else
                                Dim resultRow As K046View.BEAZUOEL01Table.BEAZUOEL01Row = CType(childTable.NewRow, K046View.BEAZUOEL01Table.BEAZUOEL01Row)
                                resultRow.PKEY = Guid.NewGuid.ToString("N")
                                resultRow.REFPKEY = PKEY
                                childTable.AddRow(resultRow)
                                ' This recursion relies, as for AMTAZID, on the just-added row
                                ' being visible under this PKEY in the REFPKEY index.
                                Return [BEAZUOEL01_Row]
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Value accessor over BEAZUOEL01_Row.VALUEDB. The setter writes VALUEDB and VALUE
                ''' together, and only when Compare.String finds them different.
                ''' </summary>
                Public Property [BEAZUOEL01] As String
                    Get
                        Return [BEAZUOEL01_Row].VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With [BEAZUOEL01_Row]
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE field of the BEAZUOEL01 child row. Reading it creates that
                ''' child row if it is missing.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL01_DESC] As String
                    Get
                        Return [BEAZUOEL01_Row].VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create accessor for the BEAZUOEL02 child row, built the same way as
                ''' BEAZUOEL01_Row. Only the first row indexed under this PKEY is ever returned.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL02_Row]() As K046View.BEAZUOEL02Table.BEAZUOEL02Row
                    Get
                        Dim childTable As K046View.BEAZUOEL02Table = CType(GetSafeChildTableProperties("BEAZUOEL02"), K046View.BEAZUOEL02Table)
                        With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return CType(.Item(0), K046View.BEAZUOEL02Table.BEAZUOEL02Row)
                            Else
                                Dim resultRow As K046View.BEAZUOEL02Table.BEAZUOEL02Row = CType(childTable.NewRow, K046View.BEAZUOEL02Table.BEAZUOEL02Row)
                                resultRow.PKEY = Guid.NewGuid.ToString("N")
                                resultRow.REFPKEY = PKEY
                                childTable.AddRow(resultRow)
                                Return [BEAZUOEL02_Row]
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Stored value of the BEAZUOEL02 child row. An unchanged value skips both writes,
                ''' and a changed value sets VALUEDB and VALUE to the same string.
                ''' </summary>
                Public Property [BEAZUOEL02] As String
                    Get
                        Return [BEAZUOEL02_Row].VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With [BEAZUOEL02_Row]
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE field of the BEAZUOEL02 child row, creating the row first if
                ''' none is linked to this PKEY.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL02_DESC] As String
                    Get
                        Return [BEAZUOEL02_Row].VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create accessor for the BEAZUOEL03 child row. An existing first match is
                ''' returned, or a new row with a GUID key and REFPKEY set to this PKEY is added.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL03_Row]() As K046View.BEAZUOEL03Table.BEAZUOEL03Row
                    Get
                        Dim childTable As K046View.BEAZUOEL03Table = CType(GetSafeChildTableProperties("BEAZUOEL03"), K046View.BEAZUOEL03Table)
                        With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return CType(.Item(0), K046View.BEAZUOEL03Table.BEAZUOEL03Row)
                            Else
                                Dim resultRow As K046View.BEAZUOEL03Table.BEAZUOEL03Row = CType(childTable.NewRow, K046View.BEAZUOEL03Table.BEAZUOEL03Row)
                                resultRow.PKEY = Guid.NewGuid.ToString("N")
                                resultRow.REFPKEY = PKEY
                                childTable.AddRow(resultRow)
                                ' As in the other single-row accessors, the recursive call returns
                                ' the row just added, once the REFPKEY index lists it under this
                                ' PKEY.
                                Return [BEAZUOEL03_Row]
                            End If
                        End With
                    End Get
                End Property
            End Class
        End Class
    End Class
End Namespace

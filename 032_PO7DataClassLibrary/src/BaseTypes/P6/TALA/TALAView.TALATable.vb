' Defines the model table "TALA" inside TALAView. It holds 28 typed column objects, and when bound
' to a TALADocument it also creates 31 child tables, each linked from this table's PKEY to that
' child's REFPKEY column by a named relation. The nested TALARow has no storage of its own. Each
' property casts the row's container back to TALATable and passes the matching column object to
' the inherited generic Get or Set, so rows depend on the table's column fields being assigned.
' There are two construction paths. The protected one, which Clone uses, builds columns only. The
' document one adds child tables and relations before InitClass. NewRow builds a TALARow and
' passes it through InitRow to seed its primary key.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TALA
    Partial Public Class TALAView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Implementation of the table structure
        ''' </summary>
        Partial Public Class TALATable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' CTOR for the use of inerited tables
            ''' </summary>
            Protected Sub New()
                ' The table is named "TALA" but no document is passed here. Clone reaches this
                ' constructor through a type derived from TALATable, so this is the construction
                ' path for copies.
                MyBase.New("TALA")

                ' Each column gets a name, a default value and an empty filter array. String
                ' columns default to Nothing, Date columns to Date.MinValue, Integer columns to 0
                ' and the Double column to 0.0. Only PKEY is flagged as the primary key. These
                ' fields must be assigned before AddColumns runs, because AddColumns adds whatever
                ' the fields hold at that moment.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue, New ModelColumnFilter() {})
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue, New ModelColumnFilter() {})
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue, New ModelColumnFilter() {})
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue, New ModelColumnFilter() {})
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
                AKTSTAOPColumn = New ModelColumn(Of String)("AKTSTAOP", Nothing, New ModelColumnFilter() {})
                SACHSTAOPColumn = New ModelColumn(Of String)("SACHSTAOP", Nothing, New ModelColumnFilter() {})
                LFOPTLZColumn = New ModelColumn(Of String)("LFOPTLZ", Nothing, New ModelColumnFilter() {})
                SZAOPTENTFColumn = New ModelColumn(Of Integer)("SZAOPTENTF", 0, New ModelColumnFilter() {})
                SZAOPTENTFNColumn = New ModelColumn(Of Integer)("SZAOPTENTFN", 0, New ModelColumnFilter() {})
                SZAOPTGRENZColumn = New ModelColumn(Of Integer)("SZAOPTGRENZ", 0, New ModelColumnFilter() {})
                BNLNDOPColumn = New ModelColumn(Of String)("BNLNDOP", Nothing, New ModelColumnFilter() {})
                GLTLANDOPColumn = New ModelColumn(Of String)("GLTLANDOP", Nothing, New ModelColumnFilter() {})
                OPTLDUNABHColumn = New ModelColumn(Of Integer)("OPTLDUNABH", 0, New ModelColumnFilter() {})
                LFOPTDIFFColumn = New ModelColumn(Of Double)("LFOPTDIFF", 0.0, New ModelColumnFilter() {})
                HERKUNFTColumn = New ModelColumn(Of String)("HERKUNFT", Nothing, New ModelColumnFilter() {})
                HERKUNFTOPColumn = New ModelColumn(Of String)("HERKUNFTOP", Nothing, New ModelColumnFilter() {})
                OPTPRUEFSDTColumn = New ModelColumn(Of Integer)("OPTPRUEFSDT", 0, New ModelColumnFilter() {})
                ENTFVGLOPColumn = New ModelColumn(Of String)("ENTFVGLOP", Nothing, New ModelColumnFilter() {})
                HERKUNFT2Column = New ModelColumn(Of String)("HERKUNFT2", Nothing, New ModelColumnFilter() {})
                ALLGDATOPColumn = New ModelColumn(Of String)("ALLGDATOP", Nothing, New ModelColumnFilter() {})
                ALLGDATWRTColumn = New ModelColumn(Of String)("ALLGDATWRT", Nothing, New ModelColumnFilter() {})
                OPTTAXALLColumn = New ModelColumn(Of Integer)("OPTTAXALL", 0, New ModelColumnFilter() {})

                ' This path never calls CreateChildTables or CreateRelation. A table built here
                ' therefore has only its own 28 columns when InitClass runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CTOR
            ''' </summary>
            ''' <param name="document"></param>
            Public Sub New(document As TALADocument)
                ' This constructor binds the table to a TALADocument and builds the full
                ' structure: columns, child tables, relations, then InitClass.
                MyBase.New("TALA", document)

                ' This column list repeats the one in the protected constructor. The two lists
                ' must stay identical in names, types and defaults. Otherwise a clone built
                ' through the other constructor would have a different shape than the table it was
                ' copied from.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue, New ModelColumnFilter() {})
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue, New ModelColumnFilter() {})
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue, New ModelColumnFilter() {})
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue, New ModelColumnFilter() {})
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
                AKTSTAOPColumn = New ModelColumn(Of String)("AKTSTAOP", Nothing, New ModelColumnFilter() {})
                SACHSTAOPColumn = New ModelColumn(Of String)("SACHSTAOP", Nothing, New ModelColumnFilter() {})
                LFOPTLZColumn = New ModelColumn(Of String)("LFOPTLZ", Nothing, New ModelColumnFilter() {})
                SZAOPTENTFColumn = New ModelColumn(Of Integer)("SZAOPTENTF", 0, New ModelColumnFilter() {})
                SZAOPTENTFNColumn = New ModelColumn(Of Integer)("SZAOPTENTFN", 0, New ModelColumnFilter() {})
                SZAOPTGRENZColumn = New ModelColumn(Of Integer)("SZAOPTGRENZ", 0, New ModelColumnFilter() {})
                BNLNDOPColumn = New ModelColumn(Of String)("BNLNDOP", Nothing, New ModelColumnFilter() {})
                GLTLANDOPColumn = New ModelColumn(Of String)("GLTLANDOP", Nothing, New ModelColumnFilter() {})
                OPTLDUNABHColumn = New ModelColumn(Of Integer)("OPTLDUNABH", 0, New ModelColumnFilter() {})
                LFOPTDIFFColumn = New ModelColumn(Of Double)("LFOPTDIFF", 0.0, New ModelColumnFilter() {})
                HERKUNFTColumn = New ModelColumn(Of String)("HERKUNFT", Nothing, New ModelColumnFilter() {})
                HERKUNFTOPColumn = New ModelColumn(Of String)("HERKUNFTOP", Nothing, New ModelColumnFilter() {})
                OPTPRUEFSDTColumn = New ModelColumn(Of Integer)("OPTPRUEFSDT", 0, New ModelColumnFilter() {})
                ENTFVGLOPColumn = New ModelColumn(Of String)("ENTFVGLOP", Nothing, New ModelColumnFilter() {})
                HERKUNFT2Column = New ModelColumn(Of String)("HERKUNFT2", Nothing, New ModelColumnFilter() {})
                ALLGDATOPColumn = New ModelColumn(Of String)("ALLGDATOP", Nothing, New ModelColumnFilter() {})
                ALLGDATWRTColumn = New ModelColumn(Of String)("ALLGDATWRT", Nothing, New ModelColumnFilter() {})
                OPTTAXALLColumn = New ModelColumn(Of Integer)("OPTTAXALL", 0, New ModelColumnFilter() {})

                ' The order here matters. Columns must be in the collection before
                ' Columns.Column("PKEY") below can find the parent key. Each child table must
                ' exist before Column("<child>", "REFPKEY") can locate its key column.
                AddColumns()
                ' CreateChildTables is overridable and is called from this base constructor. A
                ' derived override therefore runs before the derived class's own constructor body
                ' has executed.
                CreateChildTables()
                ' Every relation follows one pattern: its name is "TALA_" plus the child table
                ' name, the parent side is this table's PKEY, the child side is that table's
                ' REFPKEY, and it passes True as the last argument. For example, TALA_FEGRU joins
                ' PKEY here to FEGRU.REFPKEY. There is one relation for each of the 31 tables
                ' created in CreateChildTables.
                CreateRelation("TALA_BV_AMTAZDTBER", Columns.Column("PKEY"), Column("BV_AMTAZDTBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_BDMERKIDBER", Columns.Column("PKEY"), Column("BV_BDMERKIDBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_BMERKIDBER", Columns.Column("PKEY"), Column("BV_BMERKIDBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_CMERKIDBER", Columns.Column("PKEY"), Column("BV_CMERKIDBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_FÄIDBER", Columns.Column("PKEY"), Column("BV_FÄIDBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_LAUFZTBER", Columns.Column("PKEY"), Column("BV_LAUFZTBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_LZYBER", Columns.Column("PKEY"), Column("BV_LZYBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_PRIODTBER", Columns.Column("PKEY"), Column("BV_PRIODTBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_TAXBMERKIDBER", Columns.Column("PKEY"), Column("BV_TAXBMERKIDBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_TAXFABASOPBER", Columns.Column("PKEY"), Column("BV_TAXFABASOPBER", "REFPKEY"), True)
                CreateRelation("TALA_BV_ZHLABWBER", Columns.Column("PKEY"), Column("BV_ZHLABWBER", "REFPKEY"), True)
                CreateRelation("TALA_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
                CreateRelation("TALA_VARFLDIDBER", Columns.Column("PKEY"), Column("VARFLDIDBER", "REFPKEY"), True)
                ' The relations from here on target the tables created in the second half of
                ' CreateChildTables. Each relation name must match its child table name, because
                ' the lookup is by table name.
                CreateRelation("TALA_ALLGDATID", Columns.Column("PKEY"), Column("ALLGDATID", "REFPKEY"), True)
                CreateRelation("TALA_AUFGBLM02", Columns.Column("PKEY"), Column("AUFGBLM02", "REFPKEY"), True)
                CreateRelation("TALA_AUFGBLM06", Columns.Column("PKEY"), Column("AUFGBLM06", "REFPKEY"), True)
                CreateRelation("TALA_AUFGBLM07", Columns.Column("PKEY"), Column("AUFGBLM07", "REFPKEY"), True)
                CreateRelation("TALA_AUFGBLM14", Columns.Column("PKEY"), Column("AUFGBLM14", "REFPKEY"), True)
                CreateRelation("TALA_BNLNDSL", Columns.Column("PKEY"), Column("BNLNDSL", "REFPKEY"), True)
                CreateRelation("TALA_BNLNDSTATUS", Columns.Column("PKEY"), Column("BNLNDSTATUS", "REFPKEY"), True)
                CreateRelation("TALA_ENDELZY", Columns.Column("PKEY"), Column("ENDELZY", "REFPKEY"), True)
                CreateRelation("TALA_ENTFSTGSL1", Columns.Column("PKEY"), Column("ENTFSTGSL1", "REFPKEY"), True)
                CreateRelation("TALA_ENTFSTGSL2", Columns.Column("PKEY"), Column("ENTFSTGSL2", "REFPKEY"), True)
                CreateRelation("TALA_ERSTALGO", Columns.Column("PKEY"), Column("ERSTALGO", "REFPKEY"), True)
                CreateRelation("TALA_ERSTLZY", Columns.Column("PKEY"), Column("ERSTLZY", "REFPKEY"), True)
                CreateRelation("TALA_GLTLANDSL", Columns.Column("PKEY"), Column("GLTLANDSL", "REFPKEY"), True)
                CreateRelation("TALA_STATUSAKT", Columns.Column("PKEY"), Column("STATUSAKT", "REFPKEY"), True)
                CreateRelation("TALA_STATUSSACH", Columns.Column("PKEY"), Column("STATUSSACH", "REFPKEY"), True)
                ' TAXZHLÜBER is created from its own view class, not as a table nested in
                ' TALAView. It is still related to this table the same way as the others.
                CreateRelation("TALA_TAXZHLÜBER", Columns.Column("PKEY"), Column("TAXZHLÜBER", "REFPKEY"), True)
                CreateRelation("TALA_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("TALA_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs last on this path, so it sees the columns, the child tables and
                ' all 31 relations already in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones the table
            ''' </summary>
            ''' <returns>The cloned table</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the parameterless constructor, so it already has the 28
                ' columns. Anything beyond them depends on what InitClone does with the new
                ' instance.
                Return InitClone(New TALAView.TALATable())
            End Function

            ''' <summary>
            ''' Both constructors call this method, and it determines the column order in Columns:
            ''' PKEY first, OPTTAXALL last, 28 in total. A new column needs a field, an assignment
            ''' in both constructors, a line here, and a row property if rows should expose it.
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
                Columns.Add(AKTSTAOPColumn)
                Columns.Add(SACHSTAOPColumn)
                Columns.Add(LFOPTLZColumn)
                Columns.Add(SZAOPTENTFColumn)
                Columns.Add(SZAOPTENTFNColumn)
                Columns.Add(SZAOPTGRENZColumn)
                Columns.Add(BNLNDOPColumn)
                Columns.Add(GLTLANDOPColumn)
                Columns.Add(OPTLDUNABHColumn)
                Columns.Add(LFOPTDIFFColumn)
                Columns.Add(HERKUNFTColumn)
                Columns.Add(HERKUNFTOPColumn)
                Columns.Add(OPTPRUEFSDTColumn)
                Columns.Add(ENTFVGLOPColumn)
                Columns.Add(HERKUNFT2Column)
                Columns.Add(ALLGDATOPColumn)
                Columns.Add(ALLGDATWRTColumn)
                Columns.Add(OPTTAXALLColumn)
            End Sub

            ''' <summary>
            ''' Each child table is constructed with Me as its parent. The reference kept in temp is
            ''' overwritten on the next line and never used. The later Column("&lt;child&gt;",
            ''' "REFPKEY") lookups can only succeed if each child table's constructor attaches it to
            ''' this parent itself.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim temp As Object = New BV_AMTAZDTBERView.BV_AMTAZDTBERTable(Me)
                temp = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                temp = New BV_BMERKIDBERView.BV_BMERKIDBERTable(Me)
                temp = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
                temp = New BV_FÄIDBERView.BV_FÄIDBERTable(Me)
                temp = New BV_LAUFZTBERView.BV_LAUFZTBERTable(Me)
                temp = New BV_LZYBERView.BV_LZYBERTable(Me)
                temp = New BV_PRIODTBERView.BV_PRIODTBERTable(Me)
                temp = New BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable(Me)
                temp = New BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable(Me)
                temp = New BV_ZHLABWBERView.BV_ZHLABWBERTable(Me)
                temp = New FEGRUView.FEGRUTable(Me)
                temp = New VARFLDIDBERView.VARFLDIDBERTable(Me)
                ' The tables from ALLGDATIDTable to STATUSSACHTable are nested in TALAView. The
                ' others come from their own view classes, and the last two from
                ' ObroFen.Data.Specialized.
                temp = New TALAView.ALLGDATIDTable(Me)
                temp = New TALAView.AUFGBLM02Table(Me)
                temp = New TALAView.AUFGBLM06Table(Me)
                temp = New TALAView.AUFGBLM07Table(Me)
                temp = New TALAView.AUFGBLM14Table(Me)
                temp = New TALAView.BNLNDSLTable(Me)
                temp = New TALAView.BNLNDSTATUSTable(Me)
                temp = New TALAView.ENDELZYTable(Me)
                temp = New TALAView.ENTFSTGSL1Table(Me)
                temp = New TALAView.ENTFSTGSL2Table(Me)
                temp = New TALAView.ERSTALGOTable(Me)
                temp = New TALAView.ERSTLZYTable(Me)
                temp = New TALAView.GLTLANDSLTable(Me)
                temp = New TALAView.STATUSAKTTable(Me)
                temp = New TALAView.STATUSSACHTable(Me)
                ' This line builds the child from TAXZHLÜBERView, not from a table nested in
                ' TALAView, so a change to that child belongs in that view class.
                temp = New TAXZHLÜBERView.TAXZHLÜBERTable(Me)
                temp = New TALAView.USERDATAENIDBERTable(Me)
                temp = New TALAView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Both parentRelation and parentRow are ignored. Every call returns a fresh TALAView
            ''' over this table, whatever relation or parent row the caller is navigating from.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New TALAView(Me)
            End Function

            ''' <summary>
            ''' The row passed in is changed in place and returned, not copied. Its primary key
            ''' column is set to initialPrimaryKeyValue, a member inherited from the base class, so
            ''' every new row starts with that same key until the caller assigns its own.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a new TALARow
            ''' </summary>
            ''' <returns>The new row</returns>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is created with this table as its container. That container is what the
                ' TALARow properties later cast back to TALATable to find their columns.
                Return InitRow(New TALARow(Me))
            End Function

            ''' <summary>
            ''' This type must match the class NewRow instantiates, because both describe the rows
            ''' of this table. Changing one without the other would let the reported row type and
            ''' the actual rows differ.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(TALARow)
                End Get
            End Property

            ''' <summary>
            ''' The kind reported for this table is the undefined member of
            ''' PatConstants.enumTableKind, not a specific kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.undefined
                End Get
            End Property

            ''' <summary>
            ''' Implementation of a table row
            ''' </summary>
            Partial Public Class TALARow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's container. Every property below reads it
                ''' back through _container, so a row must belong to a TALATable for its accessors
                ''' to work.
                ''' </summary>
                Public Sub New(table As TALATable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each access casts _container to TALATable and passes the PKEY column object to
                ''' the generic Get or Set. If the container is not a TALATable, the cast throws
                ''' InvalidCastException, on writes as well as on reads.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This property is typed Date, and its column's default is Date.MinValue rather
                ''' than Nothing. A row that was never given this value reports Date.MinValue, not
                ''' an empty value.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, TALATable).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, TALATable).DATUMÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' This accessor and the other String accessors pair with columns whose default is
                ''' Nothing, so an unassigned value reads back as Nothing.
                ''' </summary>
                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).USERÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' This accessor follows the DATUMÄN1 pattern with the DATUMÄN2 column. It shares
                ''' the Date.MinValue default.
                ''' </summary>
                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, TALATable).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, TALATable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).USERÄN2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' This accessor uses the third date column of the same group. Its default is
                ''' Date.MinValue, like the others.
                ''' </summary>
                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, TALATable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, TALATable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMZU is a Date column like the three before it, with the same Date.MinValue
                ''' default when unset.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, TALATable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, TALATable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This String column has a Nothing default. A caller that concatenates or trims
                ''' the value needs to handle Nothing.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property AKTSTAOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).AKTSTAOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).AKTSTAOPColumn, value)
                    End Set
                End Property

                Public Property SACHSTAOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).SACHSTAOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).SACHSTAOPColumn, value)
                    End Set
                End Property

                Public Property LFOPTLZ As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).LFOPTLZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).LFOPTLZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the first Integer accessor. Its column default is 0, so an unset value
                ''' cannot be told apart from a stored 0 through this property.
                ''' </summary>
                Public Property SZAOPTENTF As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TALATable).SZAOPTENTFColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TALATable).SZAOPTENTFColumn, value)
                    End Set
                End Property

                Public Property SZAOPTENTFN As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TALATable).SZAOPTENTFNColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TALATable).SZAOPTENTFNColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like SZAOPTENTF, this property reads an Integer column whose default is 0.
                ''' </summary>
                Public Property SZAOPTGRENZ As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TALATable).SZAOPTGRENZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TALATable).SZAOPTGRENZColumn, value)
                    End Set
                End Property

                Public Property BNLNDOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).BNLNDOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).BNLNDOPColumn, value)
                    End Set
                End Property

                Public Property GLTLANDOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).GLTLANDOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).GLTLANDOPColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This Integer accessor reads OPTLDUNABHColumn, whose default is 0.
                ''' </summary>
                Public Property OPTLDUNABH As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TALATable).OPTLDUNABHColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TALATable).OPTLDUNABHColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the only Double column in the table. Its default is 0.0, and the type
                ''' passed to Get and Set must stay Double to match ModelColumn(Of Double).
                ''' </summary>
                Public Property LFOPTDIFF As Double
                    Get
                        Return Me.Get(Of Double)(CType(_container, TALATable).LFOPTDIFFColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(CType(_container, TALATable).LFOPTDIFFColumn, value)
                    End Set
                End Property

                Public Property HERKUNFT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).HERKUNFTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).HERKUNFTColumn, value)
                    End Set
                End Property

                Public Property HERKUNFTOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).HERKUNFTOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).HERKUNFTOPColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This Integer accessor follows the same pattern, with a column default of 0.
                ''' </summary>
                Public Property OPTPRUEFSDT As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TALATable).OPTPRUEFSDTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TALATable).OPTPRUEFSDTColumn, value)
                    End Set
                End Property

                Public Property ENTFVGLOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).ENTFVGLOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).ENTFVGLOPColumn, value)
                    End Set
                End Property

                Public Property HERKUNFT2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).HERKUNFT2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).HERKUNFT2Column, value)
                    End Set
                End Property

                Public Property ALLGDATOP As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).ALLGDATOPColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).ALLGDATOPColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the last property on the row. Rows expose no property for
                ''' OPTTAXALLColumn, so that column is reachable only through the table's column
                ''' object.
                ''' </summary>
                Public Property ALLGDATWRT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TALATable).ALLGDATWRTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TALATable).ALLGDATWRTColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace

' Defines the typed table and row classes for the RGPO model table. The table constructor declares
' thirty-six typed columns, registers them, creates nine child tables and wires nine relations.
' The row class exposes each column as a strongly typed property. Order matters: relations look up
' this table's PKEY and RGKO columns and the child tables' columns by name, so columns and child
' tables must exist first. NewRow builds rows and stamps their key through InitRow. The RGPOST01,
' RGPOST02 and MNGIDBER children of a row are found through an index on each child's REFPKEY
' column, keyed by the row's PKEY, and missing children can be created up to a requested position.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGPOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Passes the table name RGPO and the owning document to the base, then finishes setup in a
        ''' fixed sequence: create the column objects, add them to Columns, create the child tables,
        ''' wire the relations, and last call the inherited InitClass.
        ''' </summary>
        Public Sub New(document As RGPODocument)
            MyBase.New("RGPO", document)
            ' PKEY is the only column flagged IsPKey. Each column's generic argument fixes its
            ' value type, and the matching property on RGPORow below must use the same type.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' Three numbered DateTime/String pairs follow, from DATUMÄN1/USERÄN1 to
            ' DATUMÄN3/USERÄN3, and DATUMZU/USERZU is a fourth pair with the same types.
            Me.DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", Nothing)
            Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            Me.DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", Nothing)
            Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            Me.DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", Nothing)
            Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            Me.DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", Nothing)
            Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            Me.GEBOBEZColumn = New ModelColumn(Of String)("GEBOBEZ", Nothing)
            Me.POSTXTColumn = New ModelColumn(Of String)("POSTXT", Nothing)
            ' ANZZEI is the only Double column; the amount columns below use Decimal.
            Me.ANZZEIColumn = New ModelColumn(Of Double)("ANZZEI", Nothing)
            Me.SECINFOColumn = New ModelColumn(Of String)("SECINFO", Nothing)
            ' The four amount columns and their four OP-prefixed counterparts are all Decimal, so
            ' base-ten sums stay exact: 0.1D + 0.2D is exactly 0.3D, which Double arithmetic would
            ' not give.
            Me.NETTOSTPFLColumn = New ModelColumn(Of Decimal)("NETTOSTPFL", Nothing)
            Me.NETTOSTFREIColumn = New ModelColumn(Of Decimal)("NETTOSTFREI", Nothing)
            Me.MWSTBETRAGColumn = New ModelColumn(Of Decimal)("MWSTBETRAG", Nothing)
            Me.POSBETRAGColumn = New ModelColumn(Of Decimal)("POSBETRAG", Nothing)
            Me.OPNETTOSTPFLColumn = New ModelColumn(Of Decimal)("OPNETTOSTPFL", Nothing)
            Me.OPNETTOSTFREIColumn = New ModelColumn(Of Decimal)("OPNETTOSTFREI", Nothing)
            Me.OPMWSTBETRAGColumn = New ModelColumn(Of Decimal)("OPMWSTBETRAG", Nothing)
            Me.OPPOSBETRAGColumn = New ModelColumn(Of Decimal)("OPPOSBETRAG", Nothing)
            Me.TAXKYColumn = New ModelColumn(Of String)("TAXKY", Nothing)
            Me.TAXANLASSColumn = New ModelColumn(Of String)("TAXANLASS", Nothing)
            ' STORNIERT, STORNO, OPERSTELLEN, OPERSTELLT and GUTGESCHRIEBEN are Integer columns
            ' rather than Boolean, so any integer can be stored in them, not only 0 or 1.
            Me.STORNIERTColumn = New ModelColumn(Of Integer)("STORNIERT", Nothing)
            Me.STORNOColumn = New ModelColumn(Of Integer)("STORNO", Nothing)
            Me.STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing)
            Me.STATUSDATColumn = New ModelColumn(Of DateTime)("STATUSDAT", Nothing)
            Me.OPERSTELLENColumn = New ModelColumn(Of Integer)("OPERSTELLEN", Nothing)
            Me.OPERSTELLTColumn = New ModelColumn(Of Integer)("OPERSTELLT", Nothing)
            Me.AUSGDATUMColumn = New ModelColumn(Of DateTime)("AUSGDATUM", Nothing)
            Me.LKOSKYColumn = New ModelColumn(Of String)("LKOSKY", Nothing)
            Me.ZTRGICDColumn = New ModelColumn(Of String)("ZTRGICD", Nothing)
            Me.GUTGESCHRIEBENColumn = New ModelColumn(Of Integer)("GUTGESCHRIEBEN", Nothing)
            Me.COSTINDEXColumn = New ModelColumn(Of String)("COSTINDEX", Nothing)
            Me.VZREFKYColumn = New ModelColumn(Of String)("VZREFKY", Nothing)
            ' RGKO holds a String that the RGPO_RGKO relation below matches against the PKEY
            ' column of the RGKO__RGKO child table.
            Me.RGKOColumn = New ModelColumn(Of String)("RGKO", Nothing)

            ' The columns must be in the Columns collection before CreateRelation runs, because
            ' the relation calls look up PKEY and RGKO there by name.
            AddColumns()

            ' Child tables must exist before the relations, since MyBase.Column(tableName,
            ' columnName) resolves each child's REFPKEY or PKEY through the child's table name.
            CreateChildTables()

            ' Eight relations run from this table's PKEY to a child's REFPKEY, so a child row
            ' belongs to the RGPO row whose PKEY equals its REFPKEY. Each relation is named RGPO_
            ' followed by the child table name.
            CreateRelation("RGPO_RGPOST01", MyBase.Columns.Column("PKEY"), MyBase.Column("RGPOST01", "REFPKEY"), True)
            CreateRelation("RGPO_RGPOST02", MyBase.Columns.Column("PKEY"), MyBase.Column("RGPOST02", "REFPKEY"), True)
            CreateRelation("RGPO_MNGIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MNGIDBER", "REFPKEY"), True)
            CreateRelation("RGPO_GEBONR", MyBase.Columns.Column("PKEY"), MyBase.Column("GEBONR", "REFPKEY"), True)
            CreateRelation("RGPO_GRUID", MyBase.Columns.Column("PKEY"), MyBase.Column("GRUID", "REFPKEY"), True)
            CreateRelation("RGPO_MAGEKY", MyBase.Columns.Column("PKEY"), MyBase.Column("MAGEKY", "REFPKEY"), True)
            CreateRelation("RGPO_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("RGPO_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
            ' This relation runs the other way: its parent-side column is RGKO, not PKEY, and it
            ' targets the PKEY column of RGKO__RGKO.
            CreateRelation("RGPO_RGKO", MyBase.Columns.Column("RGKO"), MyBase.Column("RGKO__RGKO", "PKEY"), True)
            ' InitClass runs only after every column, child table and relation exists, so anything
            ' it inspects includes them.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a new RGPOTable and passes it to the inherited InitClone, whose result is
        ''' returned as the clone. The copying itself happens in InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RGPOView.RGPOTable())
        End Function

        ''' <summary>
        ''' Sets the order of the Columns collection: PKEY first, RGKO last, matching the order in
        ''' which the constructor creates the columns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.DATUMÄN1Column)
            Columns.Add(Me.USERÄN1Column)
            Columns.Add(Me.DATUMÄN2Column)
            Columns.Add(Me.USERÄN2Column)
            Columns.Add(Me.DATUMÄN3Column)
            Columns.Add(Me.USERÄN3Column)
            Columns.Add(Me.DATUMZUColumn)
            Columns.Add(Me.USERZUColumn)
            Columns.Add(Me.GEBOBEZColumn)
            Columns.Add(Me.POSTXTColumn)
            Columns.Add(Me.ANZZEIColumn)
            Columns.Add(Me.SECINFOColumn)
            Columns.Add(Me.NETTOSTPFLColumn)
            Columns.Add(Me.NETTOSTFREIColumn)
            Columns.Add(Me.MWSTBETRAGColumn)
            Columns.Add(Me.POSBETRAGColumn)
            Columns.Add(Me.OPNETTOSTPFLColumn)
            Columns.Add(Me.OPNETTOSTFREIColumn)
            Columns.Add(Me.OPMWSTBETRAGColumn)
            Columns.Add(Me.OPPOSBETRAGColumn)
            Columns.Add(Me.TAXKYColumn)
            Columns.Add(Me.TAXANLASSColumn)
            Columns.Add(Me.STORNIERTColumn)
            Columns.Add(Me.STORNOColumn)
            Columns.Add(Me.STATUSColumn)
            Columns.Add(Me.STATUSDATColumn)
            Columns.Add(Me.OPERSTELLENColumn)
            Columns.Add(Me.OPERSTELLTColumn)
            Columns.Add(Me.AUSGDATUMColumn)
            Columns.Add(Me.LKOSKYColumn)
            Columns.Add(Me.ZTRGICDColumn)
            Columns.Add(Me.GUTGESCHRIEBENColumn)
            Columns.Add(Me.COSTINDEXColumn)
            Columns.Add(Me.VZREFKYColumn)
            Columns.Add(Me.RGKOColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a derived table can supply a different set of children. Because the
        ''' constructor calls it, an override runs before a derived class's own constructor body.
        ''' Each child constructor receives Me, and the instances are only assigned to tmp and then
        ''' dropped, so any link between a child and this table is made inside those constructors.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tmp As Object
            tmp = New RGPOST01View.RGPOST01Table(Me)
            tmp = New RGPOST02View.RGPOST02Table(Me)
            tmp = New MNGIDBERView.MNGIDBERTable(Me)
            tmp = New GEBONRTable(Me)
            tmp = New GRUIDTable(Me)
            tmp = New MAGEKYTable(Me)
            tmp = New RGPOView.USERDATAENIDBERTable(Me)
            tmp = New RGPOView.USERDATZUIDBERTable(Me)
            tmp = New RGKO__RGKOTable(Me)
        End Sub

        ''' <summary>
        ''' Ignores parentRelation and parentRow and returns a new RGPOView over this table, so
        ''' every call yields a separate view object.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New RGPOView(Me)
        End Function

        ''' <summary>
        ''' Writes initialPrimaryKeyValue into the new row's primary key column and returns the same
        ''' row object, so NewRow hands back a row whose key is already set.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Constructs the typed RGPORow bound to this table and passes it through InitRow. Callers
        ''' get a ModelRowBase that can be cast to RGPORow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New RGPORow(Me))
        End Function

        ''' <summary>
        ''' Names RGPORow as the row class, which matches what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RGPORow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Master
            End Get
        End Property

        Partial Public Class RGPORow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' A row must be created with its RGPOTable, because every property below casts
            ''' _container back to RGPOTable to find its column object.
            ''' </summary>
            Public Sub New(table As RGPOTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Every property here follows one pattern: cast _container to RGPOTable, pick the
            ''' typed column, and delegate to the inherited Get or Set. The value therefore lives
            ''' wherever ModelRow keeps it for that column.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' The child accessors at the end of this class look up the REFPKEY index with
                    ' this value and copy it into the children they create, so PKEY should be set
                    ' before those accessors are used.
                    Return Me.Get(CType(Me._container, RGPOTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property type is DateTime, a value type, so a caller who assigns Nothing passes
            ''' DateTime.MinValue to Set rather than a null.
            ''' </summary>
            Public Property DATUMÄN1 As DateTime
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).DATUMÄN1Column)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, RGPOTable).DATUMÄN1Column, value)
                End Set
            End Property

            Public Property USERÄN1 As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).USERÄN1Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2 As DateTime
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).DATUMÄN2Column)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, RGPOTable).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2 As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).USERÄN2Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3 As DateTime
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).DATUMÄN3Column)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, RGPOTable).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3 As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).USERÄN3Column)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU As DateTime
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).DATUMZUColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, RGPOTable).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).USERZUColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).USERZUColumn, value)
                End Set
            End Property

            Public Property GEBOBEZ As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).GEBOBEZColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).GEBOBEZColumn, value)
                End Set
            End Property

            Public Property POSTXT As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).POSTXTColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).POSTXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Double type of this property must stay in step with the Double column declared
            ''' in the constructor, as with every other property here.
            ''' </summary>
            Public Property ANZZEI As Double
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).ANZZEIColumn)
                End Get
                Set(value As Double)
                    Me.Set(CType(Me._container, RGPOTable).ANZZEIColumn, value)
                End Set
            End Property

            Public Property SECINFO As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).SECINFOColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).SECINFOColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Decimal properties from here to OPPOSBETRAG map one-to-one onto the Decimal
            ''' columns, and nothing in this class computes one from another, so callers set each
            ''' value on its own.
            ''' </summary>
            Public Property NETTOSTPFL As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).NETTOSTPFLColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).NETTOSTPFLColumn, value)
                End Set
            End Property

            Public Property NETTOSTFREI As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).NETTOSTFREIColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).NETTOSTFREIColumn, value)
                End Set
            End Property

            Public Property MWSTBETRAG As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).MWSTBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).MWSTBETRAGColumn, value)
                End Set
            End Property

            Public Property POSBETRAG As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).POSBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).POSBETRAGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' OPNETTOSTPFL is a separate column from NETTOSTPFL, and writing one leaves the other
            ''' unchanged. The same holds for the other OP-prefixed properties.
            ''' </summary>
            Public Property OPNETTOSTPFL As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).OPNETTOSTPFLColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).OPNETTOSTPFLColumn, value)
                End Set
            End Property

            Public Property OPNETTOSTFREI As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).OPNETTOSTFREIColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).OPNETTOSTFREIColumn, value)
                End Set
            End Property

            Public Property OPMWSTBETRAG As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).OPMWSTBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).OPMWSTBETRAGColumn, value)
                End Set
            End Property

            Public Property OPPOSBETRAG As Decimal
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).OPPOSBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(CType(Me._container, RGPOTable).OPPOSBETRAGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' TAXKY and TAXANLASS are plain strings; this class enforces no format or lookup on
            ''' them.
            ''' </summary>
            Public Property TAXKY As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).TAXKYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).TAXKYColumn, value)
                End Set
            End Property

            Public Property TAXANLASS As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).TAXANLASSColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).TAXANLASSColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Any Integer can be written here, so code that treats STORNIERT as a flag must decide
            ''' for itself how to read values other than 0 and 1.
            ''' </summary>
            Public Property STORNIERT As Integer
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).STORNIERTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, RGPOTable).STORNIERTColumn, value)
                End Set
            End Property

            Public Property STORNO As Integer
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).STORNOColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, RGPOTable).STORNOColumn, value)
                End Set
            End Property

            Public Property STATUS As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).STATUSColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).STATUSColumn, value)
                End Set
            End Property

            Public Property STATUSDAT As DateTime
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).STATUSDATColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, RGPOTable).STATUSDATColumn, value)
                End Set
            End Property

            Public Property OPERSTELLEN As Integer
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).OPERSTELLENColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, RGPOTable).OPERSTELLENColumn, value)
                End Set
            End Property

            Public Property OPERSTELLT As Integer
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).OPERSTELLTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, RGPOTable).OPERSTELLTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' AUSGDATUM, like the other DateTime properties, is read through Get and returned
            ''' typed as DateTime.
            ''' </summary>
            Public Property AUSGDATUM As DateTime
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).AUSGDATUMColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(CType(Me._container, RGPOTable).AUSGDATUMColumn, value)
                End Set
            End Property

            Public Property LKOSKY As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).LKOSKYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).LKOSKYColumn, value)
                End Set
            End Property

            Public Property ZTRGICD As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).ZTRGICDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).ZTRGICDColumn, value)
                End Set
            End Property

            Public Property GUTGESCHRIEBEN As Integer
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).GUTGESCHRIEBENColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, RGPOTable).GUTGESCHRIEBENColumn, value)
                End Set
            End Property

            Public Property COSTINDEX As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).COSTINDEXColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).COSTINDEXColumn, value)
                End Set
            End Property

            Public Property VZREFKY As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).VZREFKYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).VZREFKYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RGKO is the parent-side column of the RGPO_RGKO relation, so its value decides which
            ''' RGKO__RGKO row, matched on PKEY, this row relates to.
            ''' </summary>
            Public Property RGKO As String
                Get
                    Return Me.Get(CType(Me._container, RGPOTable).RGKOColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, RGPOTable).RGKOColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the default indexed property, so row(i) on an RGPORow returns the i-th
            ''' RGPOST01 child, and row(i, True) creates any missing children first. Example: with
            ''' one existing child and rowIndex 2, ensureRow True adds two rows with IDX 1 and 2 and
            ''' returns the one with IDX 2. With ensureRow False the same call returns Nothing.
            ''' </summary>
            Default Public ReadOnly Property RGPOST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RGPOST01View.RGPOST01Table.RGPOST01Row
                Get
                    ' The child table is resolved by name, and the result goes into a typed
                    ' variable, so the table registered as RGPOST01 must be an RGPOST01Table.
                    Dim childTableRef As RGPOST01View.RGPOST01Table = Me.GetSafeChildTableProperties("RGPOST01")
                    Dim result As RGPOST01View.RGPOST01Table.RGPOST01Row
                    ' The REFPKEY index returns the children whose REFPKEY equals this row's PKEY.
                    ' Positions in items are the rowIndex values that callers pass.
                    Dim items As ModelRowCollection = childTableRef.IndexContainer.GetIndex(childTableRef.REFPKEYColumn).Rows(PKEY)

                    ' This comparison selects an existing child. It is also true for any negative
                    ' rowIndex, which then goes straight to the collection's indexer.
                    If items.Count > rowIndex Then
                        result = items(rowIndex)
                    ElseIf ensureRow Then
                        ' The condition re-reads items.Count on each pass, so the loop ends only
                        ' once items reflects each row added by AddRow. Positions that are already
                        ' filled stay untouched.
                        While items.Count <= rowIndex
                            result = childTableRef.NewRow
                            ' Each new child gets a fresh GUID as its key. The "N" format writes
                            ' the 32 hexadecimal digits with no hyphens or braces.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY receives this row's PKEY, the same value the index lookup
                            ' above used.
                            result.REFPKEY = Me.PKEY
                            ' IDX takes the current count, so created children are numbered
                            ' straight after the existing ones: with one existing child, the next
                            ' one gets IDX 1.
                            result.IDX = items.Count
                            childTableRef.AddRow(result)
                        End While
                    Else
                        ' Without ensureRow, an out-of-range index yields Nothing rather than an
                        ' error, so callers must check for Nothing.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Returns every RGPOST01 child whose REFPKEY equals this row's PKEY, typed as
            ''' RGPOST01Row. Unlike the indexed accessor, it never creates rows.
            ''' </summary>
            Public ReadOnly Property RGPOST01_Rows() As IEnumerable(Of RGPOST01View.RGPOST01Table.RGPOST01Row)
                Get
                    Dim childTableRef As RGPOST01View.RGPOST01Table = Me.GetSafeChildTableProperties("RGPOST01")

                    Return childTableRef.IndexContainer.GetIndex(childTableRef.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of RGPOST01View.RGPOST01Table.RGPOST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Applies the same lookup and creation rules as RGPOST01_Row to the RGPOST02 children.
            ''' It is not the default property, so callers must name it.
            ''' </summary>
            Public ReadOnly Property RGPOST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RGPOST02View.RGPOST02Table.RGPOST02Row
                Get
                    Dim childTableRef As RGPOST02View.RGPOST02Table = Me.GetSafeChildTableProperties("RGPOST02")
                    Dim result As RGPOST02View.RGPOST02Table.RGPOST02Row
                    Dim items As ModelRowCollection = childTableRef.IndexContainer.GetIndex(childTableRef.REFPKEYColumn).Rows(PKEY)

                    If items.Count > rowIndex Then
                        result = items(rowIndex)
                    ElseIf ensureRow Then
                        While items.Count <= rowIndex
                            ' With ensureRow, each new RGPOST02 child gets a fresh GUID key, this
                            ' row's PKEY as REFPKEY, and an IDX equal to its position.
                            result = childTableRef.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            result.IDX = items.Count
                            childTableRef.AddRow(result)
                        End While
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' A read-only sequence of the RGPOST02 children matched on REFPKEY; reading it adds no
            ''' rows.
            ''' </summary>
            Public ReadOnly Property RGPOST02_Rows() As IEnumerable(Of RGPOST02View.RGPOST02Table.RGPOST02Row)
                Get
                    Dim childTableRef As RGPOST02View.RGPOST02Table = Me.GetSafeChildTableProperties("RGPOST02")

                    Return childTableRef.IndexContainer.GetIndex(childTableRef.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of RGPOST02View.RGPOST02Table.RGPOST02Row)()
                End Get
            End Property

            ''' <summary>
            ''' The same pattern for MNGIDBER children: the existing row at rowIndex, otherwise
            ''' Nothing, or with ensureRow True every gap up to rowIndex is filled. Example:
            ''' rowIndex 0 with no children adds exactly one row, with IDX 0.
            ''' </summary>
            Public ReadOnly Property MNGIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MNGIDBERView.MNGIDBERTable.MNGIDBERRow
                Get
                    Dim childTableRef As MNGIDBERView.MNGIDBERTable = Me.GetSafeChildTableProperties("MNGIDBER")
                    Dim result As MNGIDBERView.MNGIDBERTable.MNGIDBERRow
                    ' Children are found through the REFPKEY index, so their order is whatever
                    ' that index returns. IDX is assigned only to rows created here and plays no
                    ' part in the lookup.
                    Dim items As ModelRowCollection = childTableRef.IndexContainer.GetIndex(childTableRef.REFPKEYColumn).Rows(PKEY)

                    If items.Count > rowIndex Then
                        result = items(rowIndex)
                    ElseIf ensureRow Then
                        While items.Count <= rowIndex
                            result = childTableRef.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            result.IDX = items.Count
                            ' Each AddRow call must make the new child visible through items,
                            ' because the While condition above depends on items.Count.
                            childTableRef.AddRow(result)
                        End While
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

        End Class

    End Class

End Class
End Namespace

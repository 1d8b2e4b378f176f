' Defines the AKTE table model. Its constructor creates 53 typed column objects and registers them
' in Columns. It then builds 56 child tables bound to this table and links each child's REFPKEY
' column to this table's PKEY through a named relation, before CreateValueTables and InitClass
' run. That order matters: the relation step looks up the parent's PKEY in Columns and each child
' table by name, so both must already exist. NewRow hands out AKTERow instances whose primary key
' is preset by InitRow, and RowType reports that same row type. AKTERow reads and writes PKEY by
' casting its container back to AKTETable to reach the column object.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Imports PatConstants

Namespace BaseTypes.P6.AKTE


Partial Public Class AKTEView
Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Builds the whole table in a fixed order: column objects, AddColumns, CreateChildTables,
        ''' the relations, CreateValueTables, then InitClass. Each later step depends on what the
        ''' earlier ones created, so new steps must be slotted in with that dependency in mind.
        ''' </summary>
        Public Sub New(ByVal document As AKTEDocument)
	        ' Passes the table name "AKTE" and the owning document to the base. The same name is
	        ' the prefix of every relation name built below, for example "AKTE_LAGORT".
	        MyBase.new("AKTE", document)
            ' Columns-Zuweisungen
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' PKEY, created just above, is the only column given IsPKey = True, so it is the
            ' table's single key column. Every column, that one included, gets Nothing as its
            ' second argument. Creating a column object here does not register it; AddColumns must
            ' also add it.
            DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
            USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
            USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
            USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
            USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
            UNIFLDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UNIFLD", Nothing)
            NAMEAGANColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("NAMEAGAN", Nothing)
            STATUSAKTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSAKTDAT", Nothing)
            STATUSTXDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSTXDAT", Nothing)
            AUFTRDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("AUFTRDAT", Nothing)
            DATVJColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DATVJ", Nothing)
            LAGORTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("LAGORTDAT", Nothing)
            ' The numeric columns differ in type. PRIOANZ, SENIOANZ, AKFAMLEV, AKFAMPOSANF,
            ' AKFAMPOSANFUEBW and ANSICHTC01 are Double, while the ...MAN columns, HAKTE, UAKTE
            ' and ANSICHTC07 are Integer. Values written through these columns must match the
            ' declared type argument.
            PRIOANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("PRIOANZ", Nothing)
            PRIOANZMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PRIOANZMAN", Nothing)
            AKFAMSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMSL", Nothing)
            AKFAMLEVColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("AKFAMLEV", Nothing)
            AKFAMVG11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMVG11", Nothing)
            AKFAMPOSANFColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("AKFAMPOSANF", Nothing)
            KLASSMRLEITColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KLASSMRLEIT", Nothing)
            BETEILNMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("BETEILNMAN", Nothing)
            ANSICHTC01Column = New ObroFen.Data.Generic.ModelColumn(Of Double)("ANSICHTC01", Nothing)
            STANDORTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STANDORTDAT", Nothing)
            ALTESUZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ALTESUZ", Nothing)
            SENIOANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("SENIOANZ", Nothing)
            SENIOANZMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("SENIOANZMAN", Nothing)
            AKFAMGRUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMGRU", Nothing)
            AKFAMRELColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMREL", Nothing)
            HAKTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("HAKTE", Nothing)
            UAKTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UAKTE", Nothing)
            AKFAMSLUEBWColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMSLUEBW", Nothing)
            AKFAMPOSANFUEBWColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("AKFAMPOSANFUEBW", Nothing)
            HERKUNFTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HERKUNFT", Nothing)
            MASKBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MASKBEZ", Nothing)
            STATUSSACHDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSSACHDAT", Nothing)
            ALTPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ALTPKEY", Nothing)
            ALTPKEYDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ALTPKEYDAT", Nothing)
            HISTIDBER_LEGACYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTIDBER_LEGACY", Nothing)
            HISTDTBER_LEGACYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTDTBER_LEGACY", Nothing)
            HISTUSIDBER_LEGACYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTUSIDBER_LEGACY", Nothing)
            HISTINFOBER_LEGACYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTINFOBER_LEGACY", Nothing)
            STATUSTXUSIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSTXUSID", Nothing)
            STATUSTXINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSTXINFO", Nothing)
            AKTYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKTY", Nothing)
            ANSICHTC07Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANSICHTC07", Nothing)
            ANTFAKMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANTFAKMAN", Nothing)
            AKFAMPARENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMPARENT", Nothing)
            PDVSIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PDVSID", Nothing)
            ' IMAGE is the only column typed as a byte array. Every other column is String, Date,
            ' Double or Integer.
            IMAGEColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte())("IMAGE", Nothing)
            RT_TAXMEMOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_TAXMEMO", Nothing)

            ' Must run before the relations below, because Columns.Column("PKEY") looks the key
            ' column up by name in the Columns collection filled here.
            AddColumns()

            ' Must also run before the relations, because each CreateRelation call finds its child
            ' table by name through Me.Column(tableName, "REFPKEY").
            CreateChildTables()

            ' Relations
            CreateRelation("AKTE_AKTEST01", Columns.Column("PKEY"), Me.Column("AKTEST01", "REFPKEY"), True)
            ' This relation and all the others in the block follow one pattern. The parent side is
            ' this table's PKEY, the child side is the child's REFPKEY column, the name is "AKTE_"
            ' plus the child table name, and the last argument is True. Each of the 56 child
            ' tables built in CreateChildTables gets exactly one relation here.
            CreateRelation("AKTE_AKTEST02", Columns.Column("PKEY"), Me.Column("AKTEST02", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST03", Columns.Column("PKEY"), Me.Column("AKTEST03", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST04", Columns.Column("PKEY"), Me.Column("AKTEST04", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST05", Columns.Column("PKEY"), Me.Column("AKTEST05", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST06", Columns.Column("PKEY"), Me.Column("AKTEST06", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST07", Columns.Column("PKEY"), Me.Column("AKTEST07", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST08", Columns.Column("PKEY"), Me.Column("AKTEST08", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST09", Columns.Column("PKEY"), Me.Column("AKTEST09", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST10", Columns.Column("PKEY"), Me.Column("AKTEST10", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST11", Columns.Column("PKEY"), Me.Column("AKTEST11", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST12", Columns.Column("PKEY"), Me.Column("AKTEST12", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST13", Columns.Column("PKEY"), Me.Column("AKTEST13", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST14", Columns.Column("PKEY"), Me.Column("AKTEST14", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST15", Columns.Column("PKEY"), Me.Column("AKTEST15", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST16", Columns.Column("PKEY"), Me.Column("AKTEST16", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST17", Columns.Column("PKEY"), Me.Column("AKTEST17", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST18", Columns.Column("PKEY"), Me.Column("AKTEST18", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST19", Columns.Column("PKEY"), Me.Column("AKTEST19", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST20", Columns.Column("PKEY"), Me.Column("AKTEST20", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST21", Columns.Column("PKEY"), Me.Column("AKTEST21", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST22", Columns.Column("PKEY"), Me.Column("AKTEST22", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST23", Columns.Column("PKEY"), Me.Column("AKTEST23", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST24", Columns.Column("PKEY"), Me.Column("AKTEST24", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST25", Columns.Column("PKEY"), Me.Column("AKTEST25", "REFPKEY"), True)
            CreateRelation("AKTE_AKTEST26", Columns.Column("PKEY"), Me.Column("AKTEST26", "REFPKEY"), True)
            CreateRelation("AKTE_BV_CMERKIDBER", Columns.Column("PKEY"), Me.Column("BV_CMERKIDBER", "REFPKEY"), True)
            CreateRelation("AKTE_BV_KLASSMRBER", Columns.Column("PKEY"), Me.Column("BV_KLASSMRBER", "REFPKEY"), True)
            CreateRelation("AKTE_BV_RT_BAHWHWIDBER", Columns.Column("PKEY"), Me.Column("BV_RT_BAHWHWIDBER", "REFPKEY"), True)
            CreateRelation("AKTE_BV_RT_FABASMANBER", Columns.Column("PKEY"), Me.Column("BV_RT_FABASMANBER", "REFPKEY"), True)
            CreateRelation("AKTE_BV_RT_TAXLITYPBER", Columns.Column("PKEY"), Me.Column("BV_RT_TAXLITYPBER", "REFPKEY"), True)
            CreateRelation("AKTE_C01TEXTEIDBER", Columns.Column("PKEY"), Me.Column("C01TEXTEIDBER", "REFPKEY"), True)
            CreateRelation("AKTE_FEGRU", Columns.Column("PKEY"), Me.Column("FEGRU", "REFPKEY"), True)
            CreateRelation("AKTE_GJBER", Columns.Column("PKEY"), Me.Column("GJBER", "REFPKEY"), True)
            CreateRelation("AKTE_UZBER", Columns.Column("PKEY"), Me.Column("UZBER", "REFPKEY"), True)
            CreateRelation("AKTE_ZUOBER", Columns.Column("PKEY"), Me.Column("ZUOBER", "REFPKEY"), True)
            CreateRelation("AKTE_RT_ADRSKRZNAMEIDSBER", Columns.Column("PKEY"), Me.Column("RT_ADRSKRZNAMEIDSBER", "REFPKEY"), True)
            CreateRelation("AKTE_RT_ADRSKRZNAMEAPIDSBER", Columns.Column("PKEY"), Me.Column("RT_ADRSKRZNAMEAPIDSBER", "REFPKEY"), True)
            CreateRelation("AKTE_C01VIELZWEL", Columns.Column("PKEY"), Me.Column("C01VIELZWEL", "REFPKEY"), True)
            CreateRelation("AKTE_C01VIELZWID", Columns.Column("PKEY"), Me.Column("C01VIELZWID", "REFPKEY"), True)
            CreateRelation("AKTE_ERFVIELZW1ID", Columns.Column("PKEY"), Me.Column("ERFVIELZW1ID", "REFPKEY"), True)
            CreateRelation("AKTE_ERFVIELZW2ID", Columns.Column("PKEY"), Me.Column("ERFVIELZW2ID", "REFPKEY"), True)
            CreateRelation("AKTE_ERFVIELZW3ID", Columns.Column("PKEY"), Me.Column("ERFVIELZW3ID", "REFPKEY"), True)
            CreateRelation("AKTE_ERGDAT1ID", Columns.Column("PKEY"), Me.Column("ERGDAT1ID", "REFPKEY"), True)
            CreateRelation("AKTE_ERGDAT2ID", Columns.Column("PKEY"), Me.Column("ERGDAT2ID", "REFPKEY"), True)
            CreateRelation("AKTE_LAGORT", Columns.Column("PKEY"), Me.Column("LAGORT", "REFPKEY"), True)
            CreateRelation("AKTE_LANDSL", Columns.Column("PKEY"), Me.Column("LANDSL", "REFPKEY"), True)
            CreateRelation("AKTE_NAMEAGANID", Columns.Column("PKEY"), Me.Column("NAMEAGANID", "REFPKEY"), True)
            CreateRelation("AKTE_STANDORT", Columns.Column("PKEY"), Me.Column("STANDORT", "REFPKEY"), True)
            CreateRelation("AKTE_STATUSAKT", Columns.Column("PKEY"), Me.Column("STATUSAKT", "REFPKEY"), True)
            CreateRelation("AKTE_STATUSSACH", Columns.Column("PKEY"), Me.Column("STATUSSACH", "REFPKEY"), True)
            CreateRelation("AKTE_STATUSTX", Columns.Column("PKEY"), Me.Column("STATUSTX", "REFPKEY"), True)
            CreateRelation("AKTE_STATUSTXID", Columns.Column("PKEY"), Me.Column("STATUSTXID", "REFPKEY"), True)
            CreateRelation("AKTE_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("AKTE_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("AKTE_VGART", Columns.Column("PKEY"), Me.Column("VGART", "REFPKEY"), True)
            ' Runs only after the columns, child tables and relations all exist, so anything it
            ' builds can refer to them.
            CreateValueTables()

            ' Called last, once the table's structure is complete.
            InitClass()
        End Sub

        ''' <summary>
        ''' Produces a copy by creating a new, empty AKTETable and returning what the base InitClone
        ''' makes of it, so the result has the AKTETable type rather than a plain ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New AKTEView.AKTETable())
		End Function

	    ''' <summary>
	    ''' Registers the column objects in the same order the constructor created them, which is
	    ''' the order they appear in Columns. A column added to the constructor but not here stays
	    ''' unknown to the table, so lookups by name such as Columns.Column("PKEY") cannot find it.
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
            Columns.Add(UNIFLDColumn)
            Columns.Add(NAMEAGANColumn)
            Columns.Add(STATUSAKTDATColumn)
            Columns.Add(STATUSTXDATColumn)
            Columns.Add(AUFTRDATColumn)
            Columns.Add(DATVJColumn)
            Columns.Add(LAGORTDATColumn)
            Columns.Add(PRIOANZColumn)
            Columns.Add(PRIOANZMANColumn)
            Columns.Add(AKFAMSLColumn)
            Columns.Add(AKFAMLEVColumn)
            Columns.Add(AKFAMVG11Column)
            Columns.Add(AKFAMPOSANFColumn)
            Columns.Add(KLASSMRLEITColumn)
            Columns.Add(BETEILNMANColumn)
            Columns.Add(ANSICHTC01Column)
            Columns.Add(STANDORTDATColumn)
            Columns.Add(ALTESUZColumn)
            Columns.Add(SENIOANZColumn)
            Columns.Add(SENIOANZMANColumn)
            Columns.Add(AKFAMGRUColumn)
            Columns.Add(AKFAMRELColumn)
            Columns.Add(HAKTEColumn)
            Columns.Add(UAKTEColumn)
            Columns.Add(AKFAMSLUEBWColumn)
            Columns.Add(AKFAMPOSANFUEBWColumn)
            Columns.Add(HERKUNFTColumn)
            Columns.Add(MASKBEZColumn)
            Columns.Add(STATUSSACHDATColumn)
            Columns.Add(ALTPKEYColumn)
            Columns.Add(ALTPKEYDATColumn)
            Columns.Add(HISTIDBER_LEGACYColumn)
            Columns.Add(HISTDTBER_LEGACYColumn)
            Columns.Add(HISTUSIDBER_LEGACYColumn)
            Columns.Add(HISTINFOBER_LEGACYColumn)
            Columns.Add(STATUSTXUSIDColumn)
            Columns.Add(STATUSTXINFOColumn)
            Columns.Add(AKTYColumn)
            Columns.Add(ANSICHTC07Column)
            Columns.Add(ANTFAKMANColumn)
            Columns.Add(AKFAMPARENTColumn)
            Columns.Add(PDVSIDColumn)
            Columns.Add(IMAGEColumn)
            Columns.Add(RT_TAXMEMOColumn)

		End Sub

        ''' <summary>
        ''' Creates one child table per child type, each constructed with this table as its parent.
        ''' The locals are never read again; the relation block later reaches these tables only by
        ''' their names. Because the constructor calls this Overridable method, an override runs
        ''' before a derived class's own constructor body and cannot rely on fields set there. It
        ''' must still supply tables under every name the relation block looks up.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The first 26 children are the numbered AKTEST01 to AKTEST26 tables, each defined in
            ' its own view type.
            Dim org1 = New AKTEST01View.AKTEST01Table(Me)
            Dim org2 = New AKTEST02View.AKTEST02Table(Me)
            Dim org3 = New AKTEST03View.AKTEST03Table(Me)
            Dim org4 = New AKTEST04View.AKTEST04Table(Me)
            Dim org5 = New AKTEST05View.AKTEST05Table(Me)
            Dim org6 = New AKTEST06View.AKTEST06Table(Me)
            Dim org7 = New AKTEST07View.AKTEST07Table(Me)
            Dim org8 = New AKTEST08View.AKTEST08Table(Me)
            Dim org9 = New AKTEST09View.AKTEST09Table(Me)
            Dim org10 = New AKTEST10View.AKTEST10Table(Me)
            Dim org11 = New AKTEST11View.AKTEST11Table(Me)
            Dim org12 = New AKTEST12View.AKTEST12Table(Me)
            Dim org13 = New AKTEST13View.AKTEST13Table(Me)
            Dim org14 = New AKTEST14View.AKTEST14Table(Me)
            Dim org15 = New AKTEST15View.AKTEST15Table(Me)
            Dim org16 = New AKTEST16View.AKTEST16Table(Me)
            Dim org17 = New AKTEST17View.AKTEST17Table(Me)
            Dim org18 = New AKTEST18View.AKTEST18Table(Me)
            Dim org19 = New AKTEST19View.AKTEST19Table(Me)
            Dim org20 = New AKTEST20View.AKTEST20Table(Me)
            Dim org21 = New AKTEST21View.AKTEST21Table(Me)
            Dim org22 = New AKTEST22View.AKTEST22Table(Me)
            Dim org23 = New AKTEST23View.AKTEST23Table(Me)
            Dim org24 = New AKTEST24View.AKTEST24Table(Me)
            Dim org25 = New AKTEST25View.AKTEST25Table(Me)
            Dim org26 = New AKTEST26View.AKTEST26Table(Me)
            ' The children from here to org38 are also separate view types, each paired with an
            ' "AKTE_" relation of the same name.
            Dim org27 = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
            Dim org28 = New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
            Dim org29 = New BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable(Me)
            Dim org30 = New BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable(Me)
            Dim org31 = New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
            Dim org32 = New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
            Dim org33 = New FEGRUView.FEGRUTable(Me)
            Dim org34 = New GJBERView.GJBERTable(Me)
            Dim org35 = New UZBERView.UZBERTable(Me)
            Dim org36 = New ZUOBERView.ZUOBERTable(Me)
            Dim org37 = New RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable(Me)
            Dim org38 = New RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable(Me)
            ' From here on the child tables are types nested in AKTEView itself, while the two
            ' after them come from ObroFen.Data.Specialized.
            Dim org41 = New AKTEView.C01VIELZWELTable(Me)
            ' All the nested child tables, like the rest, are matched by name to the relation
            ' block in the constructor, so renaming one means renaming its CreateRelation entry
            ' too.
            Dim org42 = New AKTEView.C01VIELZWIDTable(Me)
            Dim org43 = New AKTEView.ERFVIELZW1IDTable(Me)
            Dim org44 = New AKTEView.ERFVIELZW2IDTable(Me)
            Dim org45 = New AKTEView.ERFVIELZW3IDTable(Me)
            Dim org46 = New AKTEView.ERGDAT1IDTable(Me)
            Dim org47 = New AKTEView.ERGDAT2IDTable(Me)
            Dim org48 = New AKTEView.LAGORTTable(Me)
            Dim org49 = New AKTEView.LANDSLTable(Me)
            Dim org50 = New AKTEView.NAMEAGANIDTable(Me)
            Dim org51 = New AKTEView.STANDORTTable(Me)
            Dim org52 = New AKTEView.STATUSAKTTable(Me)
            Dim org53 = New AKTEView.STATUSSACHTable(Me)
            Dim org54 = New AKTEView.STATUSTXTable(Me)
            Dim org55 = New AKTEView.STATUSTXIDTable(Me)
            Dim org56 = New AKTEView.USERDATAENIDBERTable(Me)
            Dim org57 = New AKTEView.USERDATZUIDBERTable(Me)
            Dim org58 = New AKTEView.VGARTTable(Me)
        End Sub

		''' <summary>
		''' Each call returns a new AKTEView built over this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			Return New AKTEView(Me)
		End Function

        ''' <summary>
        ''' Stamps the inherited initialPrimaryKeyValue into PrimaryKeyColumn, so every row that
        ''' passes through here starts with the same preset key value until the caller assigns a
        ''' real one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates the row bound to this table and routes it through InitRow, so callers always get
        ''' an AKTERow whose key is already preset rather than a bare row.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New AKTERow(Me))
        End Function


        ''' <summary>
        ''' Reports AKTERow, the same type NewRow creates, so code that checks the row type and code
        ''' that creates rows agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTERow)
            End Get
        End Property

        ''' <summary>
        ''' This table always reports Unknown as its kind, whatever rows or children it holds.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
	            Return enumTableKind.Unknown
            End Get
        End Property

		Partial Public Class AKTERow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The row is bound to an AKTETable at construction. The PKEY accessors below depend on
			''' that, because they cast _container back to AKTETable.
			''' </summary>
			Public Sub New(ByVal table As AKTETable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Typed access to the key column. It goes through the table's PKEYColumn object rather
			''' than a column name, so it needs no string lookup.
			''' </summary>
			Public Property PKEY As String
				Get
                    ' The CType cast throws InvalidCastException if _container is not an
                    ' AKTETable. That cannot happen for rows made through this class's
                    ' constructor, which only accepts an AKTETable.
                    Return [Get](CType(_container, AKTEView.AKTETable).PKEYColumn)
				End Get
				Set(value As String)
                    ' Writes through the same PKEYColumn object the getter reads, so a value set
                    ' here is what PKEY returns afterwards, and it replaces any key preset by
                    ' InitRow.
                    [Set](CType(_container, AKTEView.AKTETable).PKEYColumn, value)
				End Set
			End Property

		End Class

    End Class

End Class
End Namespace

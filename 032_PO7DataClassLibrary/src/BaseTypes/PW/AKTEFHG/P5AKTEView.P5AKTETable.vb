' Defines the P5AKTE table schema inside P5AKTEView: its typed columns, its dependent child
' tables, and the relations that join each child to the main key. The constructor runs in a fixed
' order. It creates the column fields, registers them through AddColumns, builds the child tables
' through CreateChildTables, links each child to PKEY with CreateRelation, and finally calls
' InitClass. Rows come from NewRow, which builds a P5AKTERow and passes it through InitRow so the
' primary key starts at initialPrimaryKeyValue. Clone and CreateView produce a fresh table and a
' P5AKTEView over this table.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table-Definitions"

        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            'New-Clause to set Table-Name
            Public Sub New(ByVal document As P5AKTEDocument)
                ' Hands the table name and owning document to the base constructor. The same
                ' "P5AKTE" name is the prefix of every relation name created further down, so
                ' renaming the table means renaming those relations too.
                MyBase.New("P5AKTE", document)

                ' PKEY is the only column flagged IsPKey. It is the column InitRow later fills
                ' through PrimaryKeyColumn, and every relation below starts from it. The second
                ' constructor argument follows one pattern per type throughout: Nothing for
                ' strings, Date.MinValue for dates, and 0 for numeric columns.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' The date columns DATUMÄN1 to DATUMÄN3 each pair with a string USERÄN column of
                ' the same suffix, and DATUMZU pairs with USERZU. Adding another pair needs both a
                ' field here and an entry in AddColumns.
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                Me.UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing)
                Me.NAMEAGANColumn = New ModelColumn(Of String)("NAMEAGAN", Nothing)
                Me.STATUSAKTDATColumn = New ModelColumn(Of Date)("STATUSAKTDAT", Date.MinValue)
                Me.STATUSTXDATColumn = New ModelColumn(Of Date)("STATUSTXDAT", Date.MinValue)
                Me.AUFTRDATColumn = New ModelColumn(Of Date)("AUFTRDAT", Date.MinValue)
                Me.DATVJColumn = New ModelColumn(Of String)("DATVJ", Nothing)
                Me.STANDORTColumn = New ModelColumn(Of String)("STANDORT", Nothing)
                Me.LAGORTColumn = New ModelColumn(Of String)("LAGORT", Nothing)
                Me.LAGORTDATColumn = New ModelColumn(Of Date)("LAGORTDAT", Date.MinValue)
                Me.ERGDAT1IDColumn = New ModelColumn(Of String)("ERGDAT1ID", Nothing)
                Me.ERGDAT2IDColumn = New ModelColumn(Of String)("ERGDAT2ID", Nothing)
                ' Numeric widths differ on purpose per column. PRIOANZ is Long while PRIOANZMAN is
                ' Short, SENIOANZ and SENIOANZMAN repeat that Long/Short split, and ANSICHTC07 is
                ' Integer while ANSICHTC01 is Long. Values written to a column have to fit the
                ' type chosen here.
                Me.PRIOANZColumn = New ModelColumn(Of Long)("PRIOANZ", 0)
                Me.PRIOANZMANColumn = New ModelColumn(Of Short)("PRIOANZMAN", 0)
                Me.AKFAMSLColumn = New ModelColumn(Of String)("AKFAMSL", Nothing)
                Me.AKFAMLEVColumn = New ModelColumn(Of Long)("AKFAMLEV", 0)
                Me.AKFAMVG11Column = New ModelColumn(Of String)("AKFAMVG11", Nothing)
                Me.AKFAMPOSANFColumn = New ModelColumn(Of Long)("AKFAMPOSANF", 0)
                Me.KLASSMRLEITColumn = New ModelColumn(Of String)("KLASSMRLEIT", Nothing)
                Me.THESAURENColumn = New ModelColumn(Of String)("THESAUREN", Nothing)
                Me.ZUOBERColumn = New ModelColumn(Of String)("ZUOBER", Nothing)
                Me.BETEILNMANColumn = New ModelColumn(Of Short)("BETEILNMAN", 0)
                Me.ANSICHTC01Column = New ModelColumn(Of Long)("ANSICHTC01", 0)
                Me.STANDORTDATColumn = New ModelColumn(Of Date)("STANDORTDAT", Date.MinValue)
                Me.ALTESUZColumn = New ModelColumn(Of String)("ALTESUZ", Nothing)
                Me.SENIOANZColumn = New ModelColumn(Of Long)("SENIOANZ", 0)
                Me.SENIOANZMANColumn = New ModelColumn(Of Short)("SENIOANZMAN", 0)
                Me.C01VIELZWIDColumn = New ModelColumn(Of String)("C01VIELZWID", Nothing)
                Me.C01VIELZWELColumn = New ModelColumn(Of String)("C01VIELZWEL", Nothing)
                Me.AKFAMGRUColumn = New ModelColumn(Of String)("AKFAMGRU", Nothing)
                Me.AKFAMRELColumn = New ModelColumn(Of String)("AKFAMREL", Nothing)
                Me.HAKTEColumn = New ModelColumn(Of Short)("HAKTE", 0)
                Me.UAKTEColumn = New ModelColumn(Of Short)("UAKTE", 0)
                Me.AKFAMSLUEBWColumn = New ModelColumn(Of String)("AKFAMSLUEBW", Nothing)
                Me.AKFAMPOSANFUEBWColumn = New ModelColumn(Of Long)("AKFAMPOSANFUEBW", 0)
                Me.HERKUNFTColumn = New ModelColumn(Of String)("HERKUNFT", Nothing)
                Me.MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing)
                Me.STATUSSACHDATColumn = New ModelColumn(Of Date)("STATUSSACHDAT", Date.MinValue)
                Me.UZBERColumn = New ModelColumn(Of String)("UZBER", Nothing)
                Me.GJBERColumn = New ModelColumn(Of String)("GJBER", Nothing)
                Me.WICHTUNGBERColumn = New ModelColumn(Of String)("WICHTUNGBER", Nothing)
                Me.ALTPKEYColumn = New ModelColumn(Of String)("ALTPKEY", Nothing)
                Me.ALTPKEYDATColumn = New ModelColumn(Of Date)("ALTPKEYDAT", Date.MinValue)
                Me.STATUSTXUSIDColumn = New ModelColumn(Of String)("STATUSTXUSID", Nothing)
                Me.STATUSTXINFOColumn = New ModelColumn(Of String)("STATUSTXINFO", Nothing)
                Me.BENDATUMBERColumn = New ModelColumn(Of String)("BENDATUMBER", Nothing)
                Me.AKTYColumn = New ModelColumn(Of String)("AKTY", Nothing)
                Me.PRIOAZISUZColumn = New ModelColumn(Of Short)("PRIOAZISUZ", 0)
                Me.ANSICHTC07Column = New ModelColumn(Of Integer)("ANSICHTC07", 0)
                Me.SENIOSTBERColumn = New ModelColumn(Of String)("SENIOSTBER", Nothing)
                Me.ERFVIELZW3BERColumn = New ModelColumn(Of String)("ERFVIELZW3BER", Nothing)
                Me.ERFVIELZW3IDColumn = New ModelColumn(Of String)("ERFVIELZW3ID", Nothing)
                Me.ANTEILBERColumn = New ModelColumn(Of String)("ANTEILBER", Nothing)
                Me.ANTFAKMANColumn = New ModelColumn(Of Short)("ANTFAKMAN", 0)
                Me.PRIOTEILBERColumn = New ModelColumn(Of String)("PRIOTEILBER", Nothing)
                Me.PRIOBLGVRHBERColumn = New ModelColumn(Of String)("PRIOBLGVRHBER", Nothing)
                Me.AKFAMPARENTColumn = New ModelColumn(Of String)("AKFAMPARENT", Nothing)
                ' The underscore is part of the column name itself. "_VERWEIIDBER" and
                ' "_ADRSIDBER" are plain string columns of this table, separate from the child
                ' tables BV_VERWEIIDBER and ADRSIDBER that CreateChildTables builds.
                Me._VERWEIIDBERColumn = New ModelColumn(Of String)("_VERWEIIDBER", Nothing)
                Me._ADRSIDBERColumn = New ModelColumn(Of String)("_ADRSIDBER", Nothing)

                ' This must follow all the field assignments above. AddColumns reads those fields,
                ' so a column registered before its field is set would be added as Nothing.
                Me.AddColumns()
                ' Child tables are built before any relation is created. Each CreateRelation call
                ' below addresses a child column by table name and column name, which only works
                ' once that table exists.
                Me.CreateChildTables()

                'Create Relations of Table
                Me.CreateRelation("P5AKTE_BV_SENIOAZBER", Me.Columns("PKEY"), Me("BV_SENIOAZBER", "REFPKEY"), True)
                ' Each relation joins this table's PKEY to the child's REFPKEY column and passes
                ' True as the last argument. The relation name is always "P5AKTE_" followed by the
                ' child table name.
                Me.CreateRelation("P5AKTE_BV_PRIOAZBER", Me.Columns("PKEY"), Me("BV_PRIOAZBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_AMTAZIDBER", Me.Columns("PKEY"), Me("BV_AMTAZIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_BENLNDBER", Me.Columns("PKEY"), Me("BV_BENLNDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_VARFLDIDBER", Me.Columns("PKEY"), Me("BV_VARFLDIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_BDMERKIDBER", Me.Columns("PKEY"), Me("BV_BDMERKIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_ADRSBER", Me.Columns("PKEY"), Me("BV_ADRSBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_CMERKIDBER", Me.Columns("PKEY"), Me("BV_CMERKIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_ERFBER", Me.Columns("PKEY"), Me("BV_ERFBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_ERGGERICHTBER", Me.Columns("PKEY"), Me("BV_ERGGERICHTBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_KLASSMRBER", Me.Columns("PKEY"), Me("BV_KLASSMRBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_BETRAGIDBER", Me.Columns("PKEY"), Me("BV_BETRAGIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_VERWEIIDBER", Me.Columns("PKEY"), Me("BV_VERWEIIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_HISTIDBER", Me.Columns("PKEY"), Me("BV_HISTIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BV_RT_TAXLITYPBER", Me.Columns("PKEY"), Me("BV_RT_TAXLITYPBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_UIDBEABER", Me.Columns("PKEY"), Me("UIDBEABER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_ADRSIDBER", Me.Columns("PKEY"), Me("ADRSIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_FEGRU", Me.Columns("PKEY"), Me("FEGRU", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_C01TEXTEIDBER", Me.Columns("PKEY"), Me("C01TEXTEIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_BMERKIDBER", Me.Columns("PKEY"), Me("BMERKIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_MENGEIDBER", Me.Columns("PKEY"), Me("MENGEIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_KLASSPTBER", Me.Columns("PKEY"), Me("KLASSPTBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_TRAPOIDBER", Me.Columns("PKEY"), Me("TRAPOIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_VGART", Me.Columns("PKEY"), Me("VGART", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_NAMEAGANID", Me.Columns("PKEY"), Me("NAMEAGANID", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_STATUSSACH", Me.Columns("PKEY"), Me("STATUSSACH", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_STATUSAKT", Me.Columns("PKEY"), Me("STATUSAKT", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_ERFVIELZW1ID", Me.Columns("PKEY"), Me("ERFVIELZW1ID", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_ERFVIELZW2ID", Me.Columns("PKEY"), Me("ERFVIELZW2ID", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_STATUSTX", Me.Columns("PKEY"), Me("STATUSTX", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_VIELZWIDBER", Me.Columns("PKEY"), Me("VIELZWIDBER", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_STATUSTXID", Me.Columns("PKEY"), Me("STATUSTXID", "REFPKEY"), True)
                Me.CreateRelation("P5AKTE_LANDSL", Me.Columns("PKEY"), Me("LANDSL", "REFPKEY"), True)
                ' AKTEEX01 is the one child joined on its own PKEY instead of REFPKEY, so its rows
                ' carry the same key value as the P5AKTE row they belong to.
                Me.CreateRelation("P5AKTE_AKTEEX01", Me.Columns("PKEY"), Me("AKTEEX01", "PKEY"), True)

                ' Runs last, once columns, child tables and relations are all in place.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new P5AKTETable that has this table's expressions and extended properties.
            ''' This method copies no rows, columns or relations itself.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New P5AKTETable()

                ' Expressions go first and extended properties second, each copied into the new
                ' table's own collection.
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)

                Return result
            End Function

            ''' <summary>
            ''' Registers the constructor's column fields in this order, which fixes the column
            ''' positions in Columns. All 67 fields assigned in the constructor appear here. A field
            ''' assigned there but left out here would never reach Columns, and Columns("PKEY") in
            ''' the relations depends on PKEY being added.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.DATUMÄN1Column)
                Me.Columns.Add(Me.USERÄN1Column)
                Me.Columns.Add(Me.DATUMÄN2Column)
                Me.Columns.Add(Me.USERÄN2Column)
                Me.Columns.Add(Me.DATUMÄN3Column)
                Me.Columns.Add(Me.USERÄN3Column)
                Me.Columns.Add(Me.DATUMZUColumn)
                Me.Columns.Add(Me.USERZUColumn)
                Me.Columns.Add(Me.UNIFLDColumn)
                Me.Columns.Add(Me.NAMEAGANColumn)
                Me.Columns.Add(Me.STATUSAKTDATColumn)
                Me.Columns.Add(Me.STATUSTXDATColumn)
                Me.Columns.Add(Me.AUFTRDATColumn)
                Me.Columns.Add(Me.DATVJColumn)
                Me.Columns.Add(Me.STANDORTColumn)
                Me.Columns.Add(Me.LAGORTColumn)
                Me.Columns.Add(Me.LAGORTDATColumn)
                Me.Columns.Add(Me.ERGDAT1IDColumn)
                Me.Columns.Add(Me.ERGDAT2IDColumn)
                Me.Columns.Add(Me.PRIOANZColumn)
                Me.Columns.Add(Me.PRIOANZMANColumn)
                Me.Columns.Add(Me.AKFAMSLColumn)
                Me.Columns.Add(Me.AKFAMLEVColumn)
                Me.Columns.Add(Me.AKFAMVG11Column)
                Me.Columns.Add(Me.AKFAMPOSANFColumn)
                Me.Columns.Add(Me.KLASSMRLEITColumn)
                Me.Columns.Add(Me.THESAURENColumn)
                Me.Columns.Add(Me.ZUOBERColumn)
                Me.Columns.Add(Me.BETEILNMANColumn)
                Me.Columns.Add(Me.ANSICHTC01Column)
                Me.Columns.Add(Me.STANDORTDATColumn)
                Me.Columns.Add(Me.ALTESUZColumn)
                Me.Columns.Add(Me.SENIOANZColumn)
                Me.Columns.Add(Me.SENIOANZMANColumn)
                Me.Columns.Add(Me.C01VIELZWIDColumn)
                Me.Columns.Add(Me.C01VIELZWELColumn)
                Me.Columns.Add(Me.AKFAMGRUColumn)
                Me.Columns.Add(Me.AKFAMRELColumn)
                Me.Columns.Add(Me.HAKTEColumn)
                Me.Columns.Add(Me.UAKTEColumn)
                Me.Columns.Add(Me.AKFAMSLUEBWColumn)
                Me.Columns.Add(Me.AKFAMPOSANFUEBWColumn)
                Me.Columns.Add(Me.HERKUNFTColumn)
                Me.Columns.Add(Me.MASKBEZColumn)
                Me.Columns.Add(Me.STATUSSACHDATColumn)
                Me.Columns.Add(Me.UZBERColumn)
                Me.Columns.Add(Me.GJBERColumn)
                Me.Columns.Add(Me.WICHTUNGBERColumn)
                Me.Columns.Add(Me.ALTPKEYColumn)
                Me.Columns.Add(Me.ALTPKEYDATColumn)
                Me.Columns.Add(Me.STATUSTXUSIDColumn)
                Me.Columns.Add(Me.STATUSTXINFOColumn)
                Me.Columns.Add(Me.BENDATUMBERColumn)
                Me.Columns.Add(Me.AKTYColumn)
                Me.Columns.Add(Me.PRIOAZISUZColumn)
                Me.Columns.Add(Me.ANSICHTC07Column)
                Me.Columns.Add(Me.SENIOSTBERColumn)
                Me.Columns.Add(Me.ERFVIELZW3BERColumn)
                Me.Columns.Add(Me.ERFVIELZW3IDColumn)
                Me.Columns.Add(Me.ANTEILBERColumn)
                Me.Columns.Add(Me.ANTFAKMANColumn)
                Me.Columns.Add(Me.PRIOTEILBERColumn)
                Me.Columns.Add(Me.PRIOBLGVRHBERColumn)
                Me.Columns.Add(Me.AKFAMPARENTColumn)
                Me.Columns.Add(Me._VERWEIIDBERColumn)
                Me.Columns.Add(Me._ADRSIDBERColumn)
            End Sub

            ''' <summary>
            ''' Builds each child table with this table passed as its parent. The locals are never
            ''' stored or read, so the later lookups by name depend on what each child constructor
            ''' does with Me. Because the method is Overridable, a subclass that changes it must
            ''' still provide every table named in the constructor's CreateRelation calls, or those
            ''' lookups fail.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Most children are types nested in their own View class, such as
                ' BV_SENIOAZBERView.BV_SENIOAZBERTable.
                Dim _bV_SENIOAZBERTable As New BV_SENIOAZBERView.BV_SENIOAZBERTable(Me)
                Dim _bV_PRIOAZBERTable As New BV_PRIOAZBERView.BV_PRIOAZBERTable(Me)
                Dim _bV_AMTAZIDBERTable As New BV_AMTAZIDBERView.BV_AMTAZIDBERTable(Me)
                Dim _bV_BENLNDBERTable As New BV_BENLNDBERView.BV_BENLNDBERTable(Me)
                Dim _bV_VARFLDIDBERTable As New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
                Dim _bV_BDMERKIDBERTable As New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                Dim _bV_ADRSBERTable As New BV_ADRSBERView.BV_ADRSBERTable(Me)
                Dim _bV_CMERKIDBERTable As New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
                Dim _bV_ERFBERTable As New BV_ERFBERView.BV_ERFBERTable(Me)
                Dim _bV_ERGGERICHTBERTable As New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable(Me)
                Dim _bV_KLASSMRBERTable As New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
                Dim _bV_BETRAGIDBERTable As New BV_BETRAGIDBERView.BV_BETRAGIDBERTable(Me)
                Dim _bV_VERWEIIDBERTable As New BV_VERWEIIDBERView.BV_VERWEIIDBERTable(Me)
                Dim _bV_HISTIDBERTable As New BV_HISTIDBERView.BV_HISTIDBERTable(Me)
                Dim _bV_RT_TAXLITYPBERTable As New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
                Dim _uIDBEABERTable As New UIDBEABERView.UIDBEABERTable(Me)
                Dim _aDRSIDBERTable As New ADRSIDBERView.ADRSIDBERTable(Me)
                Dim _fEGRUTable As New FEGRUView.FEGRUTable(Me)
                Dim _c01TEXTEIDBERTable As New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
                Dim _bMERKIDBERTable As New BMERKIDBERView.BMERKIDBERTable(Me)
                Dim _mENGEIDBERTable As New MENGEIDBERView.MENGEIDBERTable(Me)
                Dim _kLASSPTBERTable As New KLASSPTBERView.KLASSPTBERTable(Me)
                Dim _tRAPOIDBERTable As New TRAPOIDBERView.TRAPOIDBERTable(Me)
                ' From here on several children, for example VGARTTable and NAMEAGANIDTable, are
                ' referenced without a View qualifier. Only VIELZWIDBERTable is still reached
                ' through its View class.
                Dim _vGARTTable As New VGARTTable(Me)
                Dim _nAMEAGANIDTable As New NAMEAGANIDTable(Me)
                Dim _sTATUSSACHTable As New STATUSSACHTable(Me)
                Dim _sTATUSAKTTable As New STATUSAKTTable(Me)
                Dim _eRFVIELZW1IDTable As New ERFVIELZW1IDTable(Me)
                Dim _eRFVIELZW2IDTable As New ERFVIELZW2IDTable(Me)
                Dim _sTATUSTXTable As New STATUSTXTable(Me)
                Dim _vIELZWIDBERTable As New VIELZWIDBERView.VIELZWIDBERTable(Me)
                Dim _sTATUSTXIDTable As New STATUSTXIDTable(Me)
                Dim _lANDSLTable As New LANDSLTable(Me)
                Dim _aKTEEX01Table As New AKTEEX01Table(Me)
            End Sub

            ''' <summary>
            ''' Ignores both parentRelation and parentRow. Every call returns a new P5AKTEView built
            ''' over this table, whatever relation or row it is reached from.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New P5AKTEView(Me)
            End Function

            ''' <summary>
            ''' Stamps the primary key of a freshly built row with initialPrimaryKeyValue and
            ''' returns the same row instance. Any PKEY value the row held before is overwritten.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PrimaryKeyColumn is used here rather than PKEYColumn, so the column that gets
                ' the value is whichever one the base class treats as primary key. In this table
                ' that is the PKEY column flagged IsPKey.
                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue

                Return result
            End Function

            ''' <summary>
            ''' Builds a typed P5AKTERow bound to this table and runs it through InitRow, so every
            ''' new row starts with the initial primary key value. The result is typed as
            ''' ModelRowBase, so callers cast it to P5AKTERow to reach row-specific members.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New P5AKTERow(Me))
            End Function

            ''' <summary>
            ''' Has to name the same class that NewRow instantiates, P5AKTERow. If one is changed
            ''' without the other, the table's declared row type and its actual rows differ.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(P5AKTERow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports enumTableKind.PW, the same PW that appears in this class's namespace.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.PW
                End Get
            End Property

            Partial Public Class P5AKTERow
                Inherits ObroFen.Data.ModelRow

#Region "Constructor"
                '' Constructor to set the table.
                Public Sub New(ByVal table As P5AKTETable)
                    ' Only forwards the table to the ModelRow base. It adds no state, so all
                    ' column access goes through the base row and the columns registered in
                    ' AddColumns.
                    MyBase.New(table)
                End Sub
#End Region

            End Class

        End Class

#End Region

    End Class

End Namespace

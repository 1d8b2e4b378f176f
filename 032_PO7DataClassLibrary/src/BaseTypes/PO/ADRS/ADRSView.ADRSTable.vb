' Defines the ADRS table inside ADRSView as a set of typed columns, plus a document-bound form
' that also builds 29 child tables and links each to it. The public constructor runs in a fixed
' order: add the columns, create the child tables with this table as parent, relate this table's
' PKEY to each child's REFPKEY by name, then call InitClass. The protected parameterless
' constructor builds only the columns and InitClass; Clone starts from such a bare instance.
' CreateView wraps the table in a new ADRSView.
Namespace BaseTypes.PO.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"

        Partial Public Class ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' PKEY is the only column flagged with IsPKey, and every relation in the document
            ''' constructor uses it as the parent side, so renaming it breaks all of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' The second constructor argument is the column default: Nothing for String columns, 0
            ''' for Integer, 0.0 for Double and Decimal.Zero for Decimal.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            Public ReadOnly ALTERPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ALTERPKEY", Nothing)
            Public ReadOnly UZPRAEFIXColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("UZPRAEFIX", Nothing)
            ''' <summary>
            ''' Integer columns default to 0 rather than Nothing, so a row with no value set reads
            ''' as 0, not as missing.
            ''' </summary>
            Public ReadOnly LENLFDNRColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("LENLFDNR", 0)
            Public ReadOnly ADRMEMOColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ADRMEMO", Nothing)
            Public ReadOnly PERBEZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PERBEZ", Nothing)
            Public ReadOnly LIEFADRColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("LIEFADR", Nothing)
            Public ReadOnly LIEFSTRASSEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("LIEFSTRASSE", Nothing)
            Public ReadOnly LIEFPLZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("LIEFPLZ", Nothing)
            Public ReadOnly LIEFORTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("LIEFORT", Nothing)
            Public ReadOnly POSTADRColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("POSTADR", Nothing)
            Public ReadOnly POSTFACHColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("POSTFACH", Nothing)
            Public ReadOnly POSTPLZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("POSTPLZ", Nothing)
            Public ReadOnly POSTORTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("POSTORT", Nothing)
            Public ReadOnly PATTERNColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("PATTERN", 0)
            Public ReadOnly STANDALONEColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("STANDALONE", 0)
            Public ReadOnly ORGUNITColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("ORGUNIT", 0)
            Public ReadOnly CLERKColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("CLERK", 0)
            Public ReadOnly PERSARTUNTERBEZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PERSARTUNTERBEZ", Nothing)
            Public ReadOnly IDCODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDCODE", Nothing)
            Public ReadOnly CLERKDUEDATEColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("CLERKDUEDATE", 0)
            Public ReadOnly MWSTColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("MWST", 0)
            Public ReadOnly AUFBREGSLTAXColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AUFBREGSLTAX", Nothing)
            Public ReadOnly AUFBREGSLColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AUFBREGSL", Nothing)
            Public ReadOnly EUSTEUERIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("EUSTEUERID", Nothing)
            ''' <summary>
            ''' TAXZHLZIEL, ALLGZHLZIEL and KREZHLZIEL are the Double columns, and KRESKONTOPZ below
            ''' is the only Decimal; their defaults must match these types, so 0.0 and Decimal.Zero
            ''' are used.
            ''' </summary>
            Public ReadOnly TAXZHLZIELColumn As New ObroFen.Data.Generic.ModelColumn(Of Double)("TAXZHLZIEL", 0.0)
            Public ReadOnly TAXZHLZIELRGDTColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("TAXZHLZIELRGDT", 0)
            Public ReadOnly TAXZHLZIELMAXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("TAXZHLZIELMAX", 0)
            Public ReadOnly ALLGZHLZIELColumn As New ObroFen.Data.Generic.ModelColumn(Of Double)("ALLGZHLZIEL", 0.0)
            Public ReadOnly DEBITNRColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("DEBITNR", Nothing)
            Public ReadOnly KREDITNRBEIColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KREDITNRBEI", Nothing)
            Public ReadOnly VSTColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("VST", 0)
            Public ReadOnly KREEUSTEUERIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KREEUSTEUERID", Nothing)
            Public ReadOnly KRESKONTOPZColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("KRESKONTOPZ", Decimal.Zero)
            Public ReadOnly KREZHLZIELColumn As New ObroFen.Data.Generic.ModelColumn(Of Double)("KREZHLZIEL", 0.0)
            Public ReadOnly KREDITNRColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KREDITNR", Nothing)
            Public ReadOnly DEBITNRBEIColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("DEBITNRBEI", Nothing)
            ''' <summary>
            ''' ADRSXAML is the last column declared and the last one added in AddColumns.
            ''' </summary>
            Public ReadOnly ADRSXAMLColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ADRSXAML", Nothing)

#End Region

#Region "Constructors"
            ''' <summary>
            ''' Builds a table with columns but no child tables and no relations. It is protected,
            ''' and Clone is the only caller shown here.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRS")
                ' Columns are added before InitClass so that InitClass already sees the full
                ' column set.
                AddColumns()
                InitClass()
            End Sub

#End Region

#Region " Property Clone "
            ''' <summary>
            ''' Passes a fresh column-only instance to InitClone and returns what InitClone returns,
            ''' so the clone never runs CreateChildTables or CreateRelation itself.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSView.ADRSTable)
            End Function

#End Region

#Region "Methods"

            ''' <summary>
            ''' Adds the 39 declared column fields to Columns, in the same order as their
            ''' declarations, so positional access follows this order. Both constructors call it
            ''' first, and the document constructor's Columns.Column("PKEY") lookups depend on PKEY
            ''' already being added.
            ''' </summary>
            Protected Sub AddColumns()
                ' Each field is a ReadOnly instance created with the table, so a column object
                ' belongs to exactly one table instance.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(ALTERPKEYColumn)
                Columns.Add(UZPRAEFIXColumn)
                Columns.Add(LENLFDNRColumn)
                Columns.Add(ADRMEMOColumn)
                Columns.Add(PERBEZColumn)
                Columns.Add(LIEFADRColumn)
                Columns.Add(LIEFSTRASSEColumn)
                Columns.Add(LIEFPLZColumn)
                Columns.Add(LIEFORTColumn)
                Columns.Add(POSTADRColumn)
                Columns.Add(POSTFACHColumn)
                Columns.Add(POSTPLZColumn)
                Columns.Add(POSTORTColumn)
                Columns.Add(PATTERNColumn)
                Columns.Add(STANDALONEColumn)
                Columns.Add(ORGUNITColumn)
                Columns.Add(CLERKColumn)
                Columns.Add(PERSARTUNTERBEZColumn)
                Columns.Add(IDCODEColumn)
                Columns.Add(CLERKDUEDATEColumn)
                Columns.Add(MWSTColumn)
                Columns.Add(AUFBREGSLTAXColumn)
                Columns.Add(AUFBREGSLColumn)
                Columns.Add(EUSTEUERIDColumn)
                Columns.Add(TAXZHLZIELColumn)
                Columns.Add(TAXZHLZIELRGDTColumn)
                Columns.Add(TAXZHLZIELMAXColumn)
                Columns.Add(ALLGZHLZIELColumn)
                Columns.Add(DEBITNRColumn)
                Columns.Add(KREDITNRBEIColumn)
                Columns.Add(VSTColumn)
                Columns.Add(KREEUSTEUERIDColumn)
                Columns.Add(KRESKONTOPZColumn)
                Columns.Add(KREZHLZIELColumn)
                Columns.Add(KREDITNRColumn)
                Columns.Add(DEBITNRBEIColumn)
                Columns.Add(ADRSXAMLColumn)
            End Sub

            ''' <summary>
            ''' Unlike the protected constructor, this one binds the table to an ADRSDocument and
            ''' sets up the whole child hierarchy. Reordering its steps breaks the name lookups that
            ''' the relations rely on.
            ''' </summary>
            Public Sub New(ByVal document As ADRSDocument)
                MyBase.New("ADRS", document)
                ' Must run before the CreateRelation calls, which find the parent key through
                ' Columns.Column("PKEY").
                AddColumns()
                ' Must run before the relations: each Column(tableName, "REFPKEY") call finds a
                ' child table by the name it registered under when it was created.
                CreateChildTables()
                ' Each relation is named "ADRS_" plus the child table name and joins this PKEY to
                ' that child's REFPKEY. The fourth argument is True for all 29 relations, and
                ' every child created in CreateChildTables gets exactly one relation here.
                CreateRelation("ADRS_ADRSST09", Columns.Column("PKEY"), Column("ADRSST09", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST06", Columns.Column("PKEY"), Column("ADRSST06", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST07", Columns.Column("PKEY"), Column("ADRSST07", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST08", Columns.Column("PKEY"), Column("ADRSST08", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST03", Columns.Column("PKEY"), Column("ADRSST03", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST04", Columns.Column("PKEY"), Column("ADRSST04", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST01", Columns.Column("PKEY"), Column("ADRSST01", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST05", Columns.Column("PKEY"), Column("ADRSST05", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ADRSST02", Columns.Column("PKEY"), Column("ADRSST02", "REFPKEY"),
                    True)
                ' The two user data relations follow the same PKEY to REFPKEY pattern as the
                ' ADRSST detail tables, even though their tables are nested in ADRSView.
                CreateRelation("ADRS_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"),
                    True)
                CreateRelation("ADRS_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"),
                    True)
                CreateRelation("ADRS_FEGRUBER", Columns.Column("PKEY"), Column("FEGRUBER", "REFPKEY"),
                    True)
                CreateRelation("ADRS_MUFUIDBER", Columns.Column("PKEY"), Column("MUFUIDBER", "REFPKEY"),
                    True)
                CreateRelation("ADRS_LANDSL", Columns.Column("PKEY"), Column("LANDSL", "REFPKEY"),
                    True)
                CreateRelation("ADRS_PERSART", Columns.Column("PKEY"), Column("PERSART", "REFPKEY"),
                    True)
                CreateRelation("ADRS_STATUS", Columns.Column("PKEY"), Column("STATUS", "REFPKEY"),
                    True)
                CreateRelation("ADRS_SPRSL", Columns.Column("PKEY"), Column("SPRSL", "REFPKEY"),
                    True)
                CreateRelation("ADRS_ANSVOR", Columns.Column("PKEY"), Column("ANSVOR", "REFPKEY"),
                    True)
                CreateRelation("ADRS_GESCHLECHT", Columns.Column("PKEY"), Column("GESCHLECHT", "REFPKEY"),
                    True)
                CreateRelation("ADRS_BULA", Columns.Column("PKEY"), Column("BULA", "REFPKEY"),
                    True)
                CreateRelation("ADRS_BANREDE", Columns.Column("PKEY"), Column("BANREDE", "REFPKEY"),
                    True)
                CreateRelation("ADRS_BABREDE", Columns.Column("PKEY"), Column("BABREDE", "REFPKEY"),
                    True)
                CreateRelation("ADRS_NUMERUS", Columns.Column("PKEY"), Column("NUMERUS", "REFPKEY"),
                    True)
                CreateRelation("ADRS_NATSL", Columns.Column("PKEY"), Column("NATSL", "REFPKEY"),
                    True)
                CreateRelation("ADRS_AFBR", Columns.Column("PKEY"), Column("AFBR", "REFPKEY"),
                    True)
                CreateRelation("ADRS_DEBWAEHRSL", Columns.Column("PKEY"), Column("DEBWAEHRSL", "REFPKEY"),
                    True)
                CreateRelation("ADRS_KREWAEHRSL", Columns.Column("PKEY"), Column("KREWAEHRSL", "REFPKEY"),
                    True)
                ' The child names _RELA_RELA and _PAIN_PAIN start with an underscore, so these
                ' relation names contain a double underscore after ADRS.
                CreateRelation("ADRS__RELA_RELA", Columns.Column("PKEY"), Column("_RELA_RELA", "REFPKEY"),
                    True)
                CreateRelation("ADRS__PAIN_PAIN", Columns.Column("PKEY"), Column("_PAIN_PAIN", "REFPKEY"),
                    True)

                ' Called last, after the columns, child tables and relations all exist.
                InitClass()
            End Sub

            ''' <summary>
            ''' The local table keeps no reference, since each assignment overwrites the last one.
            ''' Only the constructor calls with Me as parent have any effect, and the relations
            ''' later reach each child by name. An override that drops or renames a child makes the
            ''' matching CreateRelation lookup in the document constructor fail.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim table As ObroFen.Data.Specialized.ModelTable

                ' The ADRSST tables are created in the order 09, 06, 07, 08, 03, 04, 01, 05, 02.
                ' This matches the order of the CreateRelation calls, not numeric order.
                table = New ADRSST09View.ADRSST09Table(Me)
                table = New ADRSST06View.ADRSST06Table(Me)
                table = New ADRSST07View.ADRSST07Table(Me)
                table = New ADRSST08View.ADRSST08Table(Me)
                table = New ADRSST03View.ADRSST03Table(Me)
                table = New ADRSST04View.ADRSST04Table(Me)
                table = New ADRSST01View.ADRSST01Table(Me)
                table = New ADRSST05View.ADRSST05Table(Me)
                table = New ADRSST02View.ADRSST02Table(Me)
                table = New ADRSView.USERDATZUIDBERTable(Me)
                table = New ADRSView.USERDATAENIDBERTable(Me)
                table = New FEGRUBERView.FEGRUBERTable(Me)
                table = New MUFUIDBERView.MUFUIDBERTable(Me)
                ' The lookup tables from LANDSL through KREWAEHRSL are nested in ADRSView. The
                ' detail tables above come from their own view classes, and the two user data
                ' tables come from ObroFen.
                table = New ADRSView.LANDSLTable(Me)
                table = New ADRSView.PERSARTTable(Me)
                table = New ADRSView.STATUSTable(Me)
                table = New ADRSView.SPRSLTable(Me)
                table = New ADRSView.ANSVORTable(Me)
                table = New ADRSView.GESCHLECHTTable(Me)
                table = New ADRSView.BULATable(Me)
                table = New ADRSView.BANREDETable(Me)
                table = New ADRSView.BABREDETable(Me)
                table = New ADRSView.NUMERUSTable(Me)
                table = New ADRSView.NATSLTable(Me)
                table = New ADRSView.AFBRTable(Me)
                table = New ADRSView.DEBWAEHRSLTable(Me)
                table = New ADRSView.KREWAEHRSLTable(Me)
                ' _RELA_RELA and _PAIN_PAIN come from their own view classes, like the ADRSST,
                ' FEGRUBER and MUFUIDBER tables.
                table = New _RELA_RELAView._RELA_RELATable(Me)
                table = New _PAIN_PAINView._PAIN_PAINTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores parentRelation and parentRow, so every call returns a view over this same
            ''' table, whichever relation or row it is reached from.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                                 ByVal parentRow As ObroFen.Data.ModelRowBase) _
                As ObroFen.Data.ModelView
                ' Each call builds a new ADRSView around Me. Nothing is cached, so repeated calls
                ' give separate view objects over the same table.
                Return New ADRSView(Me)
            End Function

#End Region

        End Class

#End Region

    End Class
End Namespace

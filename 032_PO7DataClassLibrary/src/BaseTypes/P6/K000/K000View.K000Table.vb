' Defines the table type nested in K000View together with its row type, so rows of this kind can
' be created, copied, wrapped in a view and read through typed properties. The table puts its
' columns into Columns in a fixed sequence, builds six child tables, and creates rows through
' NewRow, which hands each fresh K000Row to InitRow so the primary key cell starts at
' initialPrimaryKeyValue. RowType and NewRow both name K000Row, and CreateView wraps the table in
' a new K000View. Each K000Row property finds its column by casting the row's _container back to
' K000Table and moves the value through the base row's generic Get and Set.
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes

Namespace BaseTypes.P6.K000
#Region " Class K000View "

    Partial Public Class K000View
        Inherits ModelView

        Partial Public Class K000Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Generated Code "

            ''' <summary>
            ''' A fresh, empty K000Table is given to InitClone, so the copy keeps this table's
            ''' concrete type even though the declared return is the base ModelTable. Whatever
            ''' InitClone returns is passed straight back to the caller.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New K000Table)

            End Function

            ''' <summary>
            ''' Adds every column object of this table to Columns, one Add call per column, with
            ''' PKEY first. The sequence below is the order in which the columns enter the
            ''' collection, so inserting, removing or moving a line changes that order. A column
            ''' whose line is missing here is never added to Columns, even though its property still
            ''' exists on the table.
            ''' </summary>
            Protected Sub AddColumns()

                ' The key column is added first. InitRow does not name this property; it reaches
                ' the key through PrimaryKeyColumn.
                Columns.Add(PKEYColumn)
                ' The three DATUMÄN and USERÄN pairs follow the key in numbered order. They match
                ' the first typed properties that K000Row exposes.
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(STANDORTColumn)
                Columns.Add(STOADRSColumn)
                Columns.Add(INLANDSLColumn)
                Columns.Add(KAKENNANColumn)
                Columns.Add(KAKENNAGColumn)
                Columns.Add(PATORGANWColumn)
                Columns.Add(BRENGLColumn)
                Columns.Add(USENGLColumn)
                Columns.Add(SPRSLEL01Column)
                Columns.Add(SPRSLEL02Column)
                Columns.Add(SPRSLEL03Column)
                Columns.Add(SPRSLEL04Column)
                Columns.Add(SPRSLEL05Column)
                Columns.Add(STANDORTEL01Column)
                Columns.Add(STANDORTEL02Column)
                Columns.Add(STANDORTEL03Column)
                Columns.Add(STANDORTEL04Column)
                Columns.Add(STANDORTEL05Column)
                Columns.Add(ADRLNGColumn)
                Columns.Add(ADRAUFBMITLDColumn)
                Columns.Add(ADREINGColumn)
                Columns.Add(ADRKONTRColumn)
                Columns.Add(DEBKTOOBLColumn)
                Columns.Add(KEDEBKREOBLColumn)
                Columns.Add(UZLNGColumn)
                Columns.Add(UZBLDVORColumn)
                Columns.Add(UZAUFBERColumn)
                Columns.Add(VERPROBColumn)
                Columns.Add(FIRANBEAColumn)
                Columns.Add(STATUSTXColumn)
                Columns.Add(LAGORTColumn)
                Columns.Add(NEUAKTEPERMASKAUSWColumn)
                Columns.Add(PRÜFTAXColumn)
                Columns.Add(RUNDRGPOSColumn)
                Columns.Add(RGSTATUSALLGColumn)
                Columns.Add(RGSTATUSTAXColumn)
                Columns.Add(RGNREINGEBBARColumn)
                Columns.Add(RGNRBEIENDGColumn)
                Columns.Add(RGNRLNGColumn)
                Columns.Add(MWSTSLColumn)
                Columns.Add(MWSTPZColumn)
                Columns.Add(INLWÄHRSLColumn)
                Columns.Add(INLWÄHRKRZLColumn)
                Columns.Add(PARWÄHRSLColumn)
                Columns.Add(PARWÄHRKRZLColumn)
                Columns.Add(EUSTEUERIDColumn)
                Columns.Add(ERLKEColumn)
                Columns.Add(ERIMITRGColumn)
                Columns.Add(WKURSINRGColumn)
                Columns.Add(UIDBEATAXColumn)
                Columns.Add(ERMUMSPROColumn)
                Columns.Add(AUFBREGSLColumn)
                Columns.Add(STDRGTYPColumn)
                Columns.Add(RGSPEICHColumn)
                Columns.Add(DOCFILEMITUZColumn)
                Columns.Add(FOBRAMTColumn)
                Columns.Add(FOBRANMColumn)
                Columns.Add(FOBRBUCColumn)
                Columns.Add(FOBRKTXColumn)
                Columns.Add(FOBRVTRColumn)
                Columns.Add(FOBRWVZColumn)
                Columns.Add(AUTOWFSTColumn)
                Columns.Add(AUTOWFSTC01Column)
                Columns.Add(AUTOWFSTC16Column)
                Columns.Add(AUTOWFSTC18Column)
                Columns.Add(UZÄNDERBARColumn)
                Columns.Add(GEBINTAXColumn)
                Columns.Add(GEBINRGColumn)
                Columns.Add(AUFBREGSLTAXColumn)
                Columns.Add(EXTDOCREADONLYColumn)
                Columns.Add(ISTBASISEURColumn)
                Columns.Add(LIZENZIDColumn)
                Columns.Add(BEZUGSGRIDColumn)
                Columns.Add(MINBETRAUSZColumn)
                Columns.Add(ADRAUFBLDUCASEColumn)
                Columns.Add(ADRLNGKONTRColumn)
                Columns.Add(LISTMAXColumn)
                Columns.Add(ALLGZHLZIELColumn)
                Columns.Add(TAXZHLZIELColumn)
                Columns.Add(TRNBEIRGGRUColumn)
                Columns.Add(SECIDAMT1Column)
                Columns.Add(SECIDAMT2Column)
                Columns.Add(IDENTLAGERColumn)
                Columns.Add(LIEFERANTColumn)
                Columns.Add(DOVEKEINSTANDORTColumn)
                Columns.Add(AUTOWFSTC11Column)
                Columns.Add(AUTOWFSTC12Column)
                Columns.Add(MINDESTAUSZColumn)
                Columns.Add(KOSTENSTELLEColumn)
                Columns.Add(AGEBPKEYPRFColumn)
                Columns.Add(DRUTERPROColumn)
                Columns.Add(DRUTERONLColumn)
                Columns.Add(DRUTERDIRColumn)
                Columns.Add(DRUTERDRUColumn)
                Columns.Add(K08RUNDUNGColumn)
                Columns.Add(K08KEINEAUSZADRSColumn)
                Columns.Add(K08KEINEAUSZAKTEColumn)
                Columns.Add(K08KEINEAUSZEFABColumn)
                Columns.Add(LOPTGEBNRColumn)
                Columns.Add(HINBEAZEITColumn)
                Columns.Add(AUTOWFSTC14Column)
                Columns.Add(TAXERSTAKTColumn)
                Columns.Add(TAXERSTDATIDColumn)
                Columns.Add(TAXERSTDIFFColumn)
                Columns.Add(TAXERSTEINHColumn)
                Columns.Add(TAXERSTRNDColumn)
                Columns.Add(TERUZOBLColumn)
                Columns.Add(INSTMULColumn)
                Columns.Add(ADRONLBNKColumn)
                Columns.Add(STORTAUSAKTEColumn)
                Columns.Add(ADRAUFBLNDSPRColumn)
                Columns.Add(RFAKTORIDColumn)
                Columns.Add(AKOSSUMJ03Column)
                Columns.Add(TERPREColumn)
                Columns.Add(FLGSUPSAVEDLGColumn)
                Columns.Add(FOBRKTXADRSColumn)
                Columns.Add(RGNRBEIURColumn)
                Columns.Add(EINDKENNZK095Column)
                Columns.Add(RGNRPZLNGColumn)
                Columns.Add(TAXZHLZIELRGDTColumn)
                Columns.Add(FRIERLZULColumn)
                Columns.Add(AKTEC09EINSTUFIGColumn)
                Columns.Add(FOBRSRGColumn)
                Columns.Add(K499LNGColumn)
                Columns.Add(K499UCASEColumn)
                Columns.Add(ADRHINKEINEZUWColumn)
                Columns.Add(SECIDAMTNBColumn)
                Columns.Add(RGCPYVORLColumn)
                Columns.Add(K08PARTIALERTRISIKOColumn)
                Columns.Add(DT2ADTColumn)
                Columns.Add(C11C12Column)
                Columns.Add(C11C12FKTColumn)
                Columns.Add(TERGESTRWEINOTColumn)
                Columns.Add(FRIUZAUSLISTEColumn)
                Columns.Add(EMAILBPPColumn)
                Columns.Add(FRIERLKEWEIColumn)
                Columns.Add(IDSTERMANLColumn)
                Columns.Add(DOMEARTGRAFColumn)
                Columns.Add(RGSTONOCHNGColumn)
                Columns.Add(FRIKEINLISTREIColumn)
                Columns.Add(INTERVALLTIMERColumn)
                Columns.Add(VERPROBC16Column)
                Columns.Add(ADRBLLKONTRColumn)
                Columns.Add(ADRBLLIDColumn)
                Columns.Add(KOMUMASKSENDColumn)
                Columns.Add(KOMUSTATUSColumn)
                Columns.Add(LKOSMUSTERIDColumn)
                Columns.Add(RGMITNRNODELColumn)
                Columns.Add(FRIANZVGLColumn)
                Columns.Add(AKOSINFADRSColumn)
                Columns.Add(WDOPTIONSColumn)
                Columns.Add(LKOSMUIDGEBOColumn)
                Columns.Add(WKURSLKOS2RGColumn)
                Columns.Add(EUSTEUERIDOPTColumn)
                Columns.Add(AUTOWFSTFRSTColumn)
                Columns.Add(FRIERMUZANMColumn)
                Columns.Add(FRISTRIKETHROUGHColumn)
                Columns.Add(AUTOWFSTC17Column)
                Columns.Add(AUTOWFSTADRSColumn)
                Columns.Add(AUTOWFSTDOVEColumn)
                Columns.Add(STRKEColumn)
                Columns.Add(RGNRTAXEXTRAColumn)
                Columns.Add(FRIMAXDIFFDATColumn)
                Columns.Add(UZDELOPTColumn)
                Columns.Add(ADRSDELOPTColumn)
                Columns.Add(DTABANKKTONRNOPRUEFColumn)
                Columns.Add(EUSTEUERIDOBLColumn)
                Columns.Add(UPDATHUMBColumn)
                Columns.Add(FRICOPYFIRMAColumn)
                Columns.Add(ADRAUFBORTUCASEColumn)
                Columns.Add(K08STAFFELIDColumn)
                Columns.Add(FRIANLFRAColumn)
                Columns.Add(RGGAENDGColumn)
                Columns.Add(K08MINEWIDColumn)
                Columns.Add(ECMLLSERVColumn)
                Columns.Add(ECMLLPORTColumn)
                Columns.Add(ECMLLPROTColumn)
                Columns.Add(ECMLLUSERColumn)
                Columns.Add(ECMLLPSWDColumn)
                Columns.Add(ECMLLSCRIColumn)
                Columns.Add(AKTEWFSTColumn)
                Columns.Add(GEBSORTKYOPTColumn)
                Columns.Add(K08AKOSIDColumn)
                Columns.Add(FRISTRANLColumn)
                Columns.Add(FRIENDANZColumn)
                Columns.Add(V12NOCHNGColumn)
                Columns.Add(RGEINZELOPColumn)
                Columns.Add(TAXZHLZIELMAXColumn)
                Columns.Add(AUTOWFSTC21Column)
                Columns.Add(PASSWDELAKTEOPTColumn)
                Columns.Add(VERPROBC17Column)
                Columns.Add(MAGEMITNULLColumn)
                Columns.Add(ANSICHTC17Column)
                Columns.Add(DOVEWFSTColumn)
                Columns.Add(FRILIMANColumn)
                Columns.Add(ERMLIEFERANTColumn)
                Columns.Add(AUTOWFSTC08Column)
                Columns.Add(TAXWBERENTFColumn)
                Columns.Add(WPMDEFAULTColumn)
                Columns.Add(GBZKNDNRColumn)
                Columns.Add(GBZSHAREDSECRETColumn)
                Columns.Add(OP4STORGColumn)
                Columns.Add(ERFAKFAMColumn)
                Columns.Add(RGANT101SAVColumn)
                Columns.Add(PASSWDELDOVEOPTColumn)
                Columns.Add(DOVEBSTEXTEMAColumn)
                Columns.Add(UZPUNIOPTColumn)
                Columns.Add(NOALERTWORD2NDINSTANCEColumn)
                Columns.Add(RGVERMOPTColumn)
                Columns.Add(RAVOPTColumn)
                Columns.Add(RAVTAXOPTColumn)
                Columns.Add(IDSDOMARTFELDINFOIDColumn)
                Columns.Add(LKOSRESETAUTOColumn)
                Columns.Add(RAVABRCDColumn)
                Columns.Add(TAXNEXTDUEIDColumn)
                Columns.Add(LKOSUZDLGColumn)
                Columns.Add(DOCNAMECHANGEFILENAMEColumn)
                Columns.Add(PDFPERPRINTERColumn)
                Columns.Add(RGWKPOPTColumn)
                Columns.Add(PASSWDELADRSOPTColumn)
                Columns.Add(EXTDOCNOTOPENColumn)
                Columns.Add(AKTEKEINSTANDORTColumn)
                Columns.Add(IDSFRISTALSIDColumn)
                Columns.Add(C12CUOPColumn)
                Columns.Add(KOSTENSTELLE2Column)
                Columns.Add(KOSTENSTELLE3Column)
                Columns.Add(PIDARColumn)
                Columns.Add(RABATTINOPOPTColumn)
                Columns.Add(RABATTINOPABRCDALLGColumn)
                Columns.Add(RABATTINOPABRCDTAXColumn)
                Columns.Add(INFLICColumn)
                Columns.Add(FRIWEITNEUColumn)
                Columns.Add(TAXZHLZIELFLL0Column)
                Columns.Add(RUECKDATIERENMAXColumn)
                Columns.Add(RAVUZVERRECHNUNGSOPTColumn)
                Columns.Add(DISPLAYRESULTSDAYFILTERColumn)
                Columns.Add(RECREINColumn)
                Columns.Add(RUND4ALLColumn)
                Columns.Add(RECPDFColumn)
                Columns.Add(FOBRREINColumn)
                Columns.Add(KEEPOLDMANTXTColumn)

            End Sub

            ''' <summary>
            ''' Builds one instance of each of six child table types and passes this table to each
            ''' constructor. Four of these types belong to other views; USERDATAENIDBERTable and
            ''' USERDATZUIDBERTable are nested in K000View. The locals are not read after
            ''' construction, so any link between a child and this table is made by the child's
            ''' constructor from the Me argument. Because the method is Overridable, a derived table
            ''' can replace or extend this set.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Each constructor receives Me. A new child type added here must likewise accept
                ' the parent table.
                Dim adrsfktberChild As New ADRSFKTBERView.ADRSFKTBERTable(Me)
                Dim fegruChild As New FEGRUView.FEGRUTable(Me)
                Dim sektionberChild As New SEKTIONBERView.SEKTIONBERTable(Me)
                Dim taxstandortberChild As New TAXSTANDORTBERView.TAXSTANDORTBERTable(Me)
                Dim userdataenidberChild As New K000View.USERDATAENIDBERTable(Me)
                Dim userdatzuidberChild As New K000View.USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Both parameters are ignored. Every call returns a new K000View built around this
            ''' same table, so two calls give two separate view objects over one table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                Return New K000View(Me)

            End Function

            ''' <summary>
            ''' Writes initialPrimaryKeyValue into the row's PrimaryKeyColumn cell and returns the
            ''' same row object it was given. That lets NewRow create and initialise a row in one
            ''' expression. For example, NewRow builds a K000Row, this method stores
            ''' initialPrimaryKeyValue in its key cell, and the caller receives that very row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' The key is set through PrimaryKeyColumn and not through a named column, so this
                ' line works whichever column the table reports as its key.
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result

            End Function

            ''' <summary>
            ''' The declared return type is ModelRowBase, but the result is always a K000Row, which
            ''' matches RowType. Rows made through this method get the key preset by InitRow. A
            ''' K000Row constructed directly with New does not.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' The row is built with Me as its owner before InitRow runs. The key can then be
                ' written through this table's PrimaryKeyColumn.
                Return InitRow(New K000Row(Me))

            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates. If one changes without the other,
            ''' code that relies on RowType would expect a type NewRow never creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K000Row)
                End Get
            End Property


            ''' <summary>
            ''' Reports the P6 member of PatConstants.enumTableKind. This is the same P6 that
            ''' appears in this table's namespace.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.P6
                End Get
            End Property

            Partial Public Class K000Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Hands the owning table to ModelRow. The parameter type means only a K000Table
                ''' can be supplied here, and that is what every accessor below casts _container
                ''' back to.
                ''' </summary>
                Public Sub New(ByVal table As K000Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' String key of the row, held in the PKEY column that AddColumns adds first. Reads
                ''' and writes go through Get(Of String) and Set(Of String), keyed by the column
                ''' object rather than by a name or index. Each access repeats the CType cast of
                ''' _container, which throws InvalidCastException if the container is not a
                ''' K000Table.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' The column object is fetched from the owning table on every read, so the
                        ' getter always uses that table's current PKEYColumn.
                        Return Me.Get(Of String)(CType(_container, K000Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, K000Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' First change-date column, typed as Date. The getter asks Get for a Date from the
                ''' DATUMÄN1 column, and the setter stores the value through Set(Of Date) on that
                ''' column.
                ''' </summary>
                Public Property DATUMÄN1() As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K000Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(Of Date)(CType(_container, K000Table).DATUMÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' String companion to DATUMÄN1 and added right after it in AddColumns. It follows
                ''' the same cast-then-Get/Set pattern as PKEY.
                ''' </summary>
                Public Property USERÄN1() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K000Table).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, K000Table).USERÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Second change-date column, read and written as Date through the DATUMÄN2 column
                ''' object of the owning table.
                ''' </summary>
                Public Property DATUMÄN2() As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K000Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(Of Date)(CType(_container, K000Table).DATUMÄN2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' String companion to DATUMÄN2. Like the other accessors, it fails with a cast
                ''' error if the row's container is not a K000Table.
                ''' </summary>
                Public Property USERÄN2() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K000Table).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, K000Table).USERÄN2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Third and last change-date column exposed on the row, typed as Date and bound to
                ''' DATUMÄN3.
                ''' </summary>
                Public Property DATUMÄN3() As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K000Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(Of Date)(CType(_container, K000Table).DATUMÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' String companion to DATUMÄN3. It is the last typed accessor here, so the
                ''' remaining columns added in AddColumns have no property on this row class.
                ''' </summary>
                Public Property USERÄN3() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K000Table).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, K000Table).USERÄN3Column, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

    End Class
#End Region

End Namespace

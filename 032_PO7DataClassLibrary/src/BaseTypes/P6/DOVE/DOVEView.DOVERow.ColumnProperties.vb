' Defines the DOVE table of DOVEView and its typed row class. DOVETable registers its column
' objects in a fixed sequence through AddColumns. CreateChildTables builds its related tables by
' handing itself to each child table's constructor. NewRow creates rows by constructing a DOVERow
' and passing it through InitRow, which seeds the primary key. CreateView, RowType and TableKind
' tell the base ModelTable which view, row class and table kind belong to this table. DOVERow
' exposes strongly typed properties whose getters and setters route through the base row's generic
' Get and Set, each against the matching column object of the owning table.
Option Compare Binary
Option Explicit On
Option Infer On
Option Strict On

Imports ObroFen.Data

Namespace BaseTypes.P6.DOVE
    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelTable inner class"

        Partial Public Class DOVETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Adds the column objects to Columns in one fixed sequence of 84 Add calls. If Columns
            ''' is empty beforehand, PKEY lands at position 0 and THREADID at position 83, and every
            ''' other column's position is its distance from PKEY in this list. Any code that
            ''' addresses these columns by index depends on this order, so a column inserted in the
            ''' middle shifts every column after it.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first, at position 0 when the collection starts empty, and it is
                ' the column the PKEY row property reads and writes.
                Columns.Add(PKEYColumn)
                ' The DATUMÄN and USERÄN columns alternate in pairs numbered 1 to 3, so DATUMÄN1
                ' sits at position 1 and USERÄN1 at position 2, followed by the pairs for 2 and 3
                ' at positions 3 to 6.
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                ' DATUMZU and USERZU form one more date and user pair, at positions 7 and 8, after
                ' the three numbered ÄN pairs.
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(TXTDATUMÄNColumn)
                Columns.Add(TXTDATUMZUColumn)
                Columns.Add(STATUSDATColumn)
                Columns.Add(PARAMColumn)
                Columns.Add(CONTAINERColumn)
                Columns.Add(VERBDATEIColumn)
                ' The EMAIL columns occupy positions 16 to 19 in this order. The typed properties
                ' mirror this: EMAILDAT is a Date, and the other three are String.
                Columns.Add(EMAILVONColumn)
                Columns.Add(EMAILDATColumn)
                Columns.Add(EMAILANColumn)
                Columns.Add(EMAILSUBJColumn)
                Columns.Add(RICHTUNGColumn)
                Columns.Add(ANSICHTSTEUERColumn)
                Columns.Add(HERKUNFTColumn)
                Columns.Add(AMTAZColumn)
                Columns.Add(AMTAZIDColumn)
                Columns.Add(ANZTXTAUFZColumn)
                Columns.Add(ANZTXTSEITEColumn)
                Columns.Add(FORMBRColumn)
                Columns.Add(WORDINFOColumn)
                Columns.Add(DATUMUEBTRAColumn)
                Columns.Add(USERUEBTRAColumn)
                Columns.Add(URSPIDColumn)
                Columns.Add(EDITDATZUColumn)
                Columns.Add(EDITUSRZUColumn)
                ' Unlike the DATUMÄN and USERÄN pairs above, the EDIT columns are grouped by kind
                ' rather than alternated. The three EDITDATÄN columns take positions 34 to 36 and
                ' the three EDITUSRÄN columns take positions 37 to 39, so EDITDATÄN1 and
                ' EDITUSRÄN1 are three positions apart.
                Columns.Add(EDITDATÄN1Column)
                Columns.Add(EDITDATÄN2Column)
                Columns.Add(EDITDATÄN3Column)
                Columns.Add(EDITUSRÄN1Column)
                Columns.Add(EDITUSRÄN2Column)
                Columns.Add(EDITUSRÄN3Column)
                Columns.Add(EMAEMPFColumn)
                Columns.Add(EMAMAKEDOVEColumn)
                Columns.Add(EMAASATTColumn)
                Columns.Add(EMAPDFColumn)
                Columns.Add(EMABPPColumn)
                Columns.Add(EMABETREFFColumn)
                Columns.Add(ANSICHTT11Column)
                Columns.Add(EMAILUNSENTColumn)
                Columns.Add(DOMEDATColumn)
                Columns.Add(WOFLABSColumn)
                Columns.Add(INARBHINColumn)
                Columns.Add(DONEDATEWOFLColumn)
                Columns.Add(DONEUSERWOFLColumn)
                Columns.Add(DONEDATETAXColumn)
                Columns.Add(DONEUSERTAXColumn)
                Columns.Add(STATUSUIDColumn)
                Columns.Add(MESSAGEIDColumn)
                Columns.Add(DOVEMASKColumn)
                Columns.Add(EMACCColumn)
                Columns.Add(DOMEDATMANColumn)
                Columns.Add(DLGWOFLColumn)
                Columns.Add(UNIFLDColumn)
                ' REINPKEY sits at position 62. The DOVERow properties below follow this list in
                ' the same order from PKEY up to this column.
                Columns.Add(REINPKEYColumn)
                Columns.Add(PROCESSINGCODEColumn)
                Columns.Add(ORIGINALFILENAMEColumn)
                Columns.Add(MASKBEZColumn)
                Columns.Add(EMAILCCColumn)
                Columns.Add(EMAILBCCColumn)
                ' The fifteen MAP columns follow one another here, from MAPSKZ at position 68 to
                ' MAPCLOSEDAT at position 82.
                Columns.Add(MAPSKZColumn)
                Columns.Add(MAPIDColumn)
                Columns.Add(MAPSENDDATColumn)
                Columns.Add(MAPSENDERLColumn)
                Columns.Add(MAPEMPFDATColumn)
                Columns.Add(MAPZRKDATColumn)
                Columns.Add(MAPSTAPBEZColumn)
                Columns.Add(MAPFREIDATColumn)
                Columns.Add(MAPABZDATColumn)
                Columns.Add(MAPGESDATColumn)
                Columns.Add(MAPKOMMColumn)
                Columns.Add(MAPHISTColumn)
                Columns.Add(MAPHISTANZColumn)
                Columns.Add(MAPZRKDATBISColumn)
                Columns.Add(MAPCLOSEDATColumn)
                ' THREADID is the last column added, at position 83 when the collection starts
                ' empty. New columns appended after it keep all existing positions unchanged.
                Columns.Add(THREADIDColumn)
            End Sub

            ''' <summary>
            ''' Constructs 48 related tables in a fixed order, passing this table as the only
            ''' constructor argument to each. Nothing is returned and no list is kept here, so
            ''' whatever connects a child to this table happens inside the child's constructor.
            ''' Because the method is Protected Overridable, a derived table can replace the whole
            ''' set, or extend it by calling MyBase.CreateChildTables first.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Declared as the general ObroFen.Data.ModelTable so that every differently typed
                ' child table can be assigned to the same variable under Option Strict On. Each
                ' assignment replaces the previous reference.
                Dim aChildTable As ObroFen.Data.ModelTable
                ' The nine numbered DOVEST detail tables and the BER tables after them come from
                ' their own view classes, resolved from this namespace or from the imported
                ' ObroFen.Data.
                aChildTable = New DOVEST01View.DOVEST01Table(Me)
                aChildTable = New DOVEST02View.DOVEST02Table(Me)
                aChildTable = New DOVEST03View.DOVEST03Table(Me)
                aChildTable = New DOVEST04View.DOVEST04Table(Me)
                aChildTable = New DOVEST05View.DOVEST05Table(Me)
                aChildTable = New DOVEST06View.DOVEST06Table(Me)
                aChildTable = New DOVEST07View.DOVEST07Table(Me)
                aChildTable = New DOVEST08View.DOVEST08Table(Me)
                aChildTable = New DOVEST09View.DOVEST09Table(Me)
                aChildTable = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                aChildTable = New BV_KOMMBERView.BV_KOMMBERTable(Me)
                aChildTable = New BV_T22LNDBERView.BV_T22LNDBERTable(Me)
                aChildTable = New BESCHRIDBERView.BESCHRIDBERTable(Me)
                aChildTable = New EMAATTBERView.EMAATTBERTable(Me)
                aChildTable = New EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable(Me)
                aChildTable = New FEGRUView.FEGRUTable(Me)
                aChildTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
                ' From here on, the table classes are nested in DOVEView itself and qualified
                ' through it rather than through a view class of their own. There are 31 of them,
                ' from BELEGARTTable to WOFLIDTable, and they are constructed in alphabetical
                ' order of their names.
                aChildTable = New DOVEView.BELEGARTTable(Me)
                aChildTable = New DOVEView.BEREICHTable(Me)
                aChildTable = New DOVEView.DOMEARTTable(Me)
                aChildTable = New DOVEView.KATEGTable(Me)
                ' Most MAP tables are constructed as a pair, with the OE variant immediately after
                ' the plain one. MAPGES and MAPSTAP are constructed without an OE variant.
                aChildTable = New DOVEView.MAPABZTable(Me)
                aChildTable = New DOVEView.MAPABZOETable(Me)
                aChildTable = New DOVEView.MAPCLOSETable(Me)
                aChildTable = New DOVEView.MAPCLOSEOETable(Me)
                aChildTable = New DOVEView.MAPEMPFTable(Me)
                aChildTable = New DOVEView.MAPEMPFOETable(Me)
                aChildTable = New DOVEView.MAPFREITable(Me)
                aChildTable = New DOVEView.MAPFREIOETable(Me)
                aChildTable = New DOVEView.MAPGESTable(Me)
                aChildTable = New DOVEView.MAPOWNERTable(Me)
                aChildTable = New DOVEView.MAPOWNEROETable(Me)
                aChildTable = New DOVEView.MAPSENDTable(Me)
                aChildTable = New DOVEView.MAPSENDOETable(Me)
                aChildTable = New DOVEView.MAPSTAPTable(Me)
                aChildTable = New DOVEView.MAPVORBTable(Me)
                aChildTable = New DOVEView.MAPVORBOETable(Me)
                aChildTable = New DOVEView.MAPZRKTable(Me)
                aChildTable = New DOVEView.MAPZRKOETable(Me)
                aChildTable = New DOVEView.SPRSLTable(Me)
                aChildTable = New DOVEView.STATUSTable(Me)
                aChildTable = New DOVEView.STORELOCTable(Me)
                aChildTable = New DOVEView.TAXFSIDTable(Me)
                aChildTable = New DOVEView.USERDATAENIDBERTable(Me)
                aChildTable = New DOVEView.USERDATZUIDBERTable(Me)
                aChildTable = New DOVEView.VERFSTANDTable(Me)
                aChildTable = New DOVEView.VERZIDTable(Me)
                aChildTable = New DOVEView.WOFLIDTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both parentRelation and parentRow, and every call returns a new DOVEView
            ''' built over this table. A call made for one parent row and a call made for another
            ''' therefore yield two separate views that those arguments do not distinguish in any
            ''' way.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New DOVEView(Me)
            End Function

            ''' <summary>
            ''' Seeds a freshly created row before it is handed out. It writes the class-level
            ''' initialPrimaryKeyValue of Specialized.ModelTable into the base table's
            ''' PrimaryKeyColumn, then returns the same row instance it received. A result of
            ''' Nothing would fail with a NullReferenceException at the Item access, but NewRow in
            ''' this class always passes a newly constructed row.
            ''' </summary>
            Protected Overrides Function InitRow(
                                    result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key is written through the untyped Item indexer and MyBase.PrimaryKeyColumn
                ' rather than through the PKEY property. This step therefore works on any ModelRow
                ' and does not depend on the row being a DOVERow.
                result.Item(MyBase.PrimaryKeyColumn) = Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' The return type is ModelRowBase because the override requires it, but the object
            ''' created here is a DOVERow, and InitRow in this class returns that same instance.
            ''' Callers convert the result with CType to DOVERow to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DOVERow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates. If the row class changes, this
            ''' property and NewRow have to be edited together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DOVERow)
                End Get
            End Property

            ''' <summary>
            ''' Identifies this table as enumTableKind.DOVE. The value is a constant and does not
            ''' depend on the table's contents, its parent or the view it belongs to.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DOVE
                End Get
            End Property

#Region "Inner class for row members access"
            Partial Public Class DOVERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only a DOVETable as owner, not any ModelTable. Every accessor below
                ''' casts _container to DOVETable, and CType on a reference of another class throws
                ''' InvalidCastException, so these properties work only while _container holds a
                ''' DOVETable.
                ''' </summary>
                Public Sub New(table As DOVEView.DOVETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts _container and looks up the column property on the table on
                ''' every call, with nothing cached in the row. The cast is spelled out because
                ''' Option Strict On forbids implicit narrowing conversions. For a String property,
                ''' Nothing passes to Set unchanged.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The type argument of Get fixes what the property returns, and the getter
                        ' and setter of one property use the same type argument. Changing a
                        ' column's type here therefore means editing both the Get line and the Set
                        ' line.
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date is a non-nullable value type, so this property cannot return Nothing as a
                ''' distinct value. Assigning Nothing to it in VB produces Date's default value,
                ''' 1/1/0001 00:00:00, and that is the value Set then receives.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DATUMÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' This accessor passes only USERÄN1Column to Get and Set. Writing it leaves
                ''' DATUMÄN1 untouched, and the same holds for the pairs numbered 2 and 3 below.
                ''' </summary>
                Public Property USERÄN1 As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as the numbered pairs: DATUMZU is typed Date and USERZU below it is
                ''' typed String, matching their neighbouring positions 7 and 8 in AddColumns.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A String property, so it can carry Nothing through to Set. The Date properties
                ''' around it cannot, because their value type turns Nothing into the default date.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TXTDATUMÄN and TXTDATUMZU are both typed Date, even though their names begin
                ''' like text columns. The type argument, not the name, decides what Get and Set
                ''' exchange.
                ''' </summary>
                Public Property TXTDATUMÄN As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).TXTDATUMÄNColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).TXTDATUMÄNColumn, value)
                    End Set
                End Property

                Public Property TXTDATUMZU As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).TXTDATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).TXTDATUMZUColumn, value)
                    End Set
                End Property

                Public Property STATUSDAT As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).STATUSDATColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).STATUSDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PARAM and the String properties after it follow the same Get and Set pattern.
                ''' The only part that differs from one property to the next is the column property
                ''' named on the table.
                ''' </summary>
                Public Property PARAM As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).PARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).PARAMColumn, value)
                    End Set
                End Property

                Public Property CONTAINER As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).CONTAINERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).CONTAINERColumn, value)
                    End Set
                End Property

                Public Property VERBDATEI As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).VERBDATEIColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).VERBDATEIColumn, value)
                    End Set
                End Property

                Public Property EMAILVON As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMAILVONColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMAILVONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' EMAILDAT is the only Date among the EMAIL properties. Assigning Nothing to it
                ''' stores 1/1/0001 00:00:00, as with every Date property in this class.
                ''' </summary>
                Public Property EMAILDAT As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).EMAILDATColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).EMAILDATColumn, value)
                    End Set
                End Property

                Public Property EMAILAN As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMAILANColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMAILANColumn, value)
                    End Set
                End Property

                Public Property EMAILSUBJ As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMAILSUBJColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMAILSUBJColumn, value)
                    End Set
                End Property

                Public Property RICHTUNG As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).RICHTUNGColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).RICHTUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer, so assigning Nothing yields 0. At this level, a 0 read back
                ''' cannot be told apart from a row where Nothing was assigned.
                ''' </summary>
                Public Property ANSICHTSTEUER As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).ANSICHTSTEUERColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).ANSICHTSTEUERColumn, value)
                    End Set
                End Property

                Public Property HERKUNFT As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).HERKUNFTColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).HERKUNFTColumn, value)
                    End Set
                End Property

                Public Property AMTAZ As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).AMTAZColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).AMTAZColumn, value)
                    End Set
                End Property

                Public Property AMTAZID As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).AMTAZIDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).AMTAZIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Double rather than Integer, so a fractional value such as 2.5 passes
                ''' through Set and Get without rounding. Assigning Nothing gives 0.0.
                ''' </summary>
                Public Property ANZTXTAUFZ As Double
                    Get
                        Return Me.[Get](Of Double)(CType(_container, DOVEView.DOVETable).ANZTXTAUFZColumn)
                    End Get
                    Set(value As Double)
                        Me.[Set](Of Double)(CType(_container, DOVEView.DOVETable).ANZTXTAUFZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses the same Double type as ANZTXTAUFZ. A value copied between the two needs no
                ''' conversion.
                ''' </summary>
                Public Property ANZTXTSEITE As Double
                    Get
                        Return Me.[Get](Of Double)(CType(_container, DOVEView.DOVETable).ANZTXTSEITEColumn)
                    End Get
                    Set(value As Double)
                        Me.[Set](Of Double)(CType(_container, DOVEView.DOVETable).ANZTXTSEITEColumn, value)
                    End Set
                End Property

                Public Property FORMBR As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).FORMBRColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).FORMBRColumn, value)
                    End Set
                End Property

                Public Property WORDINFO As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).WORDINFOColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).WORDINFOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMUEBTRA and USERUEBTRA follow the same Date and String pattern as the
                ''' numbered ÄN pairs, at positions 29 and 30 in AddColumns.
                ''' </summary>
                Public Property DATUMUEBTRA As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DATUMUEBTRAColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DATUMUEBTRAColumn, value)
                    End Set
                End Property

                Public Property USERUEBTRA As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).USERUEBTRAColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).USERUEBTRAColumn, value)
                    End Set
                End Property

                Public Property URSPID As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).URSPIDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).URSPIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' EDITDATZU and EDITUSRZU come before the numbered EDIT properties, in the same
                ''' order as in AddColumns.
                ''' </summary>
                Public Property EDITDATZU As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATZUColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATZUColumn, value)
                    End Set
                End Property

                Public Property EDITUSRZU As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRZUColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The three EDITDATÄN properties come before the three EDITUSRÄN properties,
                ''' mirroring AddColumns. Each property is tied to its column by the column object
                ''' it names, not by position, so reordering either list does not change which
                ''' column a property reads.
                ''' </summary>
                Public Property EDITDATÄN1 As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATÄN1Column, value)
                    End Set
                End Property

                Public Property EDITDATÄN2 As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATÄN2Column, value)
                    End Set
                End Property

                Public Property EDITDATÄN3 As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).EDITDATÄN3Column, value)
                    End Set
                End Property

                Public Property EDITUSRÄN1 As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRÄN1Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRÄN1Column, value)
                    End Set
                End Property

                Public Property EDITUSRÄN2 As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRÄN2Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRÄN2Column, value)
                    End Set
                End Property

                Public Property EDITUSRÄN3 As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRÄN3Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EDITUSRÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' EMAEMPF and the email properties that follow mix String and Integer types. Each
                ''' getter and setter must keep the type argument of its own column.
                ''' </summary>
                Public Property EMAEMPF As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMAEMPFColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMAEMPFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer, as are EMAASATT and EMAPDF after it. Assigning Nothing to any of
                ''' them stores 0.
                ''' </summary>
                Public Property EMAMAKEDOVE As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).EMAMAKEDOVEColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).EMAMAKEDOVEColumn, value)
                    End Set
                End Property

                Public Property EMAASATT As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).EMAASATTColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).EMAASATTColumn, value)
                    End Set
                End Property

                Public Property EMAPDF As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).EMAPDFColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).EMAPDFColumn, value)
                    End Set
                End Property

                Public Property EMABPP As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMABPPColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMABPPColumn, value)
                    End Set
                End Property

                Public Property EMABETREFF As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMABETREFFColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMABETREFFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ANSICHTT11 and EMAILUNSENT are Integer properties. Like the other Integer
                ''' accessors, they return 0 for a value that was assigned as Nothing.
                ''' </summary>
                Public Property ANSICHTT11 As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).ANSICHTT11Column)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).ANSICHTT11Column, value)
                    End Set
                End Property

                Public Property EMAILUNSENT As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).EMAILUNSENTColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).EMAILUNSENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A Date property. As with every other Date accessor here, Nothing becomes
                ''' 1/1/0001 00:00:00 before it reaches Set.
                ''' </summary>
                Public Property DOMEDAT As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DOMEDATColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DOMEDATColumn, value)
                    End Set
                End Property

                Public Property WOFLABS As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).WOFLABSColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).WOFLABSColumn, value)
                    End Set
                End Property

                Public Property INARBHIN As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).INARBHINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).INARBHINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DONEDATEWOFL and DONEUSERWOFL, and DONEDATETAX and DONEUSERTAX below them, are
                ''' Date and String pairs. Writing one property of a pair leaves the other's column
                ''' untouched.
                ''' </summary>
                Public Property DONEDATEWOFL As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DONEDATEWOFLColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DONEDATEWOFLColumn, value)
                    End Set
                End Property

                Public Property DONEUSERWOFL As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).DONEUSERWOFLColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).DONEUSERWOFLColumn, value)
                    End Set
                End Property

                Public Property DONEDATETAX As Date
                    Get
                        Return Me.[Get](Of Date)(CType(_container, DOVEView.DOVETable).DONEDATETAXColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](Of Date)(CType(_container, DOVEView.DOVETable).DONEDATETAXColumn, value)
                    End Set
                End Property

                Public Property DONEUSERTAX As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).DONEUSERTAXColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).DONEUSERTAXColumn, value)
                    End Set
                End Property

                Public Property STATUSUID As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).STATUSUIDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).STATUSUIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' MESSAGEID is a String property at position 56 in AddColumns. It reads and writes
                ''' only through MESSAGEIDColumn.
                ''' </summary>
                Public Property MESSAGEID As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).MESSAGEIDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).MESSAGEIDColumn, value)
                    End Set
                End Property

                Public Property DOVEMASK As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).DOVEMASKColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).DOVEMASKColumn, value)
                    End Set
                End Property

                Public Property EMACC As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).EMACCColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).EMACCColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer, although it sits between String properties. Assigning Nothing
                ''' stores 0, not an empty value.
                ''' </summary>
                Public Property DOMEDATMAN As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).DOMEDATMANColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).DOMEDATMANColumn, value)
                    End Set
                End Property

                Public Property DLGWOFL As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, DOVEView.DOVETable).DLGWOFLColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(CType(_container, DOVEView.DOVETable).DLGWOFLColumn, value)
                    End Set
                End Property

                Public Property UNIFLD As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).UNIFLDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).UNIFLDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last property in this class, bound to REINPKEY at position 62. Like PKEY it
                ''' is typed String, so Nothing passes through to Set unchanged.
                ''' </summary>
                Public Property REINPKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, DOVEView.DOVETable).REINPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, DOVEView.DOVETable).REINPKEYColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

#End Region
    End Class
End Namespace

' Defines the ADRS table nested in ADRSView: its ordered column set, the dependent tables built
' under it, and the typed ADRSRow that reads and writes its fields. AddColumns fills the Columns
' collection, CreateChildTables constructs each dependent table with this table as its argument,
' and NewRow yields an ADRSRow whose primary key is seeded by InitRow before the caller sees it.
' Every ADRSRow property works by casting the row's _container back to ADRSTable and handing the
' matching column object to the base class's generic Get or Set. The column objects registered in
' AddColumns are therefore the same instances the row properties use, so a column's field, its Add
' call and its property must agree on name and type.
Imports ObroFen.Data

Namespace BaseTypes.P6.ADRS
'----------------------------------------------------------------------------------------------------------------

Partial Public Class ADRSView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class ADRSTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Appends each column object to Columns in the exact order of these calls, so anything that
    ''' walks Columns by position sees PKEY first and NATPERSON last. Each column field must already
    ''' hold an object when this runs, because whatever the field contains, Nothing included, is
    ''' passed straight to Add. A new column needs its field, a call here at the position it should
    ''' take, and, for typed access, a property in ADRSRow using the same column object.
    ''' </summary>
    Protected Sub AddColumns()

      ' These are the same column instances that the ADRSRow accessors pass to Get and Set. A
      ' column listed here without a property stays reachable through the row's Item with the
      ' column object, the way InitRow writes the primary key.
      Columns.Add(PKEYColumn)
      ' The change stamps are added as three date and user pairs, each pair back to back. No code
      ' here ties a date to its user value, so each pair's members are filled independently.
      Columns.Add(DATUMÄN1Column)
      Columns.Add(USERÄN1Column)
      Columns.Add(DATUMÄN2Column)
      Columns.Add(USERÄN2Column)
      Columns.Add(DATUMÄN3Column)
      Columns.Add(USERÄN3Column)
      ' DATUMZU and USERZU form one more date and user pair, added in the same back to back
      ' pattern as the three change pairs above.
      Columns.Add(DATUMZUColumn)
      Columns.Add(USERZUColumn)
      Columns.Add(KRZNAMEColumn)
      Columns.Add(UNIFLDColumn)
      Columns.Add(MWSTColumn)
      Columns.Add(DEBWAEHRSLColumn)
      Columns.Add(EUSTEUERIDColumn)
      Columns.Add(DEBITNRColumn)
      Columns.Add(ALLGZHLZIELColumn)
      Columns.Add(TAXZHLZIELColumn)
      Columns.Add(DEBWBERECHColumn)
      Columns.Add(MAHNFBRIEFColumn)
      Columns.Add(AUFBREGSLColumn)
      Columns.Add(LZTMAHNDATColumn)
      Columns.Add(ANZMAHNColumn)
      Columns.Add(KREDITNRBEIColumn)
      Columns.Add(KREWAEHRSLColumn)
      Columns.Add(KREDITNRColumn)
      Columns.Add(KREZHLZIELColumn)
      Columns.Add(KREWBERECHColumn)
      Columns.Add(DEBITNRBEIColumn)
      Columns.Add(ADRMEMOColumn)
      Columns.Add(ORTColumn)
      Columns.Add(PLZColumn)
      Columns.Add(PERBEZColumn)
      Columns.Add(LIEFADRColumn)
      Columns.Add(POSTADRColumn)
      Columns.Add(STRASSEColumn)
      Columns.Add(POSTFACHColumn)
      Columns.Add(DEBITORKZColumn)
      Columns.Add(KREDITORKZColumn)
      Columns.Add(KREACColumn)
      Columns.Add(MAHNENTFColumn)
      Columns.Add(ANSICHTP01KURZColumn)
      Columns.Add(ALTERKEYColumn)
      Columns.Add(RGTXINBWSLColumn)
      Columns.Add(ZUWNAMEColumn)
      Columns.Add(DEBWBERECHEINHColumn)
      Columns.Add(KREWBERECHEINHColumn)
      Columns.Add(UZPRÄFIXColumn)
      Columns.Add(LENLFDNRColumn)
      Columns.Add(KRESKTONRColumn)
      Columns.Add(AUFBREGSLTAXColumn)
      Columns.Add(KREWBERECHENTFColumn)
      Columns.Add(KREVSTSLColumn)
      Columns.Add(MASKBEZColumn)
      Columns.Add(TAXZHLZIELRGDTColumn)
      Columns.Add(KREVOLGRANZColumn)
      Columns.Add(KREVOLGRBETRColumn)
      Columns.Add(WARNSTGRColumn)
      Columns.Add(STANDDATUMColumn)
      Columns.Add(ZUWVORNAMEColumn)
      Columns.Add(ZUWBLANDColumn)
      Columns.Add(LZHLGDATUMColumn)
      Columns.Add(LZHLGBETRColumn)
      Columns.Add(CHARSETColumn)
      Columns.Add(ZUSERINNZEITColumn)
      Columns.Add(MAHNMITRGColumn)
      Columns.Add(DTAEXTRABEGUENNAMEColumn)
      Columns.Add(DTAEXTRABEGUENSTRASSEColumn)
      Columns.Add(DTAEXTRABEGUENPLZORTColumn)
      Columns.Add(ZUWTITELColumn)
      Columns.Add(KRESKONTOPZColumn)
      Columns.Add(TAXZHLZIELMAXColumn)
      Columns.Add(SRECFBRIEFColumn)
      Columns.Add(VSTColumn)
      Columns.Add(ZUSERINNBEZColumn)
      Columns.Add(DEBKTOBLJAHRESWColumn)
      Columns.Add(KREKTOBLJAHRESWColumn)
      Columns.Add(KNDCDRGALLGFBRIEFColumn)
      Columns.Add(KNDCDRGTAXFBRIEFColumn)
      Columns.Add(TAXZHLZIELFLL0Column)
      Columns.Add(PLZPOSTFACHColumn)
      Columns.Add(WBERAUFSCHLNURAUSLColumn)
      Columns.Add(WBERAUFSCHLNURFWColumn)
      Columns.Add(BEREICHColumn)
      Columns.Add(ORTPOSTFACHColumn)
      Columns.Add(IMAGEColumn)
      ' Last entry in the sequence, so NATPERSON takes the final position in Columns.
      Columns.Add(NATPERSONColumn)
    End Sub

    ''' <summary>
    ''' Builds the dependent tables by constructing each one with Me as its sole argument. The new
    ''' instances are not stored in any field here, so whatever links them to this table comes from
    ''' what their constructors do with that argument. Being Overridable, a derived table can
    ''' replace this set entirely or call MyBase first and add more.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

      ' Typed as the common base ModelTable so every child table, whatever its concrete class, can
      ' be assigned to the same variable; each assignment replaces the previous instance.
      Dim tTable As ModelTable

      ' The tables from ADRSST01View through VIELZWMULTIIDBERView are nested in their own view
      ' classes within the same namespace. Each is built with this ADRS table passed in.
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST01View.ADRSST01Table(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST02View.ADRSST02Table(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST03View.ADRSST03Table(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST04View.ADRSST04Table(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.BV_DTABANKBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_KALANDBERView.BV_KALANDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_P22ADRSBERView.BV_P22ADRSBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_P23UIDBERView.BV_P23UIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.AKTIONBERView.AKTIONBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ANMNRIDBERView.ANMNRIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ANZGRBERView.ANZGRBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BETRGRBERView.BETRGRBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.BMERKIDBERView.BMERKIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.FEGRUView.FEGRUTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.HOCDBEZVGRBERView.HOCDBEZVGRBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.HOCDGR2BERView.HOCDGR2BERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.HOCDGR3BERView.HOCDGR3BERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.HOCDGR4BERView.HOCDGR4BERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.HOCDGR5BERView.HOCDGR5BERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.HOCDGRBERView.HOCDGRBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.KRESEKTIONBERView.KRESEKTIONBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.MANDATBERView.MANDATBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.MANSTBERView.MANSTBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.SEKTIONBERView.SEKTIONBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.UIDBEABERView.UIDBEABERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.VERBANDBERView.VERBANDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable(Me)
      ' From here on, the child tables are nested types of ADRSView itself rather than of separate
      ' view classes. They are still constructed with this ADRSTable as the argument.
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ANSVORTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.BABREDETable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.BANREDETable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.BULATable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.DEBITORGRTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.GESCHLECHTTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.KREWBERGRUNDNBTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.LANDSLTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.NUMERUSTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.PERSARTTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.SATZTYPTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.SPRSLTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.STATUSTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.USERDATAENIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.USERDATZUIDBERTable(Me)
      tTable = New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.VARIANTETable(Me)
    End Sub

    ''' <summary>
    ''' Returns a fresh ADRSView built over this table on every call. Neither parentRelation nor
    ''' parentRow is read, so the view returned is the same kind of object no matter which relation
    ''' or parent row requests it.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation,
                                         parentRow As ModelRowBase) As ModelView

      ' Passing Me makes the new view wrap this table instance rather than a copy, so rows reached
      ' through the view are the rows of this table.
      Return New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView(Me)

    End Function

    ''' <summary>
    ''' Seeds a freshly created row before it is handed out. It writes initialPrimaryKeyValue into
    ''' the primary key column through Item, then returns the same row object it received, which
    ''' lets NewRow construct and initialize in one expression.
    ''' </summary>
    Protected Overrides Function InitRow(result As ModelRow) As ModelRow

      ' Uses the generic Item with PrimaryKeyColumn rather than a typed property, so it works
      ' whichever column serves as the primary key. Each new row starts with the same
      ' initialPrimaryKeyValue until the caller assigns a real key.
      result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result

    End Function

    ''' <summary>
    ''' Creates an ADRSRow bound to this table and passes it through InitRow, so a row from NewRow
    ''' already carries the initial primary key value. The return type is ModelRowBase, so callers
    ''' must cast to ADRSRow to use the typed properties.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase

      ' The row constructor receives Me, which becomes the row's container. That is what makes the
      ' later DirectCast to ADRSTable inside every property succeed.
      Return InitRow(New ADRSRow(Me))

    End Function

    ''' <summary>
    ''' Reports ADRSRow as the row class. It has to match the type NewRow actually creates, since
    ''' code that checks or builds rows by RowType would otherwise disagree with the rows this table
    ''' produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(ADRSRow)
      End Get
    End Property

    ''' <summary>
    ''' Classifies this table with the Normal kind from PatConstants.enumTableKind; the value is
    ''' fixed and does not depend on any row or column.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Normal
      End Get
    End Property

    Partial Public Class ADRSRow
      Inherits ModelRow
      ''' <summary>
      ''' Hands the owning table to the base ModelRow. The parameter type accepts only ADRSTable,
      ''' which lets every accessor below assume that _container can be cast to ADRSTable when it
      ''' holds the table passed here.
      ''' </summary>
      Public Sub New(table As ADRSTable)
        MyBase.New(table)
      End Sub ' New

      ''' <summary>
      ''' String accessor for the PKEY column. The getter and the setter both resolve the column
      ''' through the container on every call, so nothing about the column is cached in the row.
      ''' </summary>
      Public Property PKEY As String
        Get
          ' DirectCast performs no conversion and raises InvalidCastException if _container is not
          ' an ADRSTable. The Of String type argument must match the property type so Get returns
          ' the value without a further conversion.
          Return [Get](Of String)(DirectCast(_container, ADRSTable).PKEYColumn)
        End Get
        Set(value As String)
          ' Writes through the base Set with the same column object the getter reads. A value
          ' stored here is therefore what the next read of PKEY on this row returns.
          [Set](Of String)(DirectCast(_container, ADRSTable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The date half of the first change pair, typed DateTime. It uses the same Get and Set
      ''' pattern with a DateTime type argument, so the column is expected to hold DateTime values.
      ''' </summary>
      Public Property DATUMÄN1 As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, ADRSTable).DATUMÄN1Column)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, ADRSTable).DATUMÄN1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The user half of the first change pair. Setting it leaves DATUMÄN1 untouched, because each
      ''' property writes only its own column.
      ''' </summary>
      Public Property USERÄN1 As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).USERÄN1Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).USERÄN1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The second change pair follows the same layout as the first, each member reading and
      ''' writing only its own column object.
      ''' </summary>
      Public Property DATUMÄN2 As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, ADRSTable).DATUMÄN2Column)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, ADRSTable).DATUMÄN2Column, value)
        End Set
      End Property

      Public Property USERÄN2 As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).USERÄN2Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).USERÄN2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The third change pair uses the identical pattern. Adding a fourth would need new columns
      ''' registered in AddColumns as well as properties here.
      ''' </summary>
      Public Property DATUMÄN3 As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, ADRSTable).DATUMÄN3Column)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, ADRSTable).DATUMÄN3Column, value)
        End Set
      End Property

      Public Property USERÄN3 As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).USERÄN3Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).USERÄN3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' DATUMZU pairs with USERZU below in the same date and user form as the change pairs.
      ''' </summary>
      Public Property DATUMZU As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, ADRSTable).DATUMZUColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, ADRSTable).DATUMZUColumn, value)
        End Set
      End Property

      Public Property USERZU As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).USERZUColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).USERZUColumn, value)
        End Set
      End Property

      Public Property KRZNAME As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KRZNAMEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KRZNAMEColumn, value)
        End Set
      End Property

      Public Property UNIFLD As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).UNIFLDColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).UNIFLDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' MWST is read and written as Integer, so values pass through Get and Set with an Integer
      ''' type argument. Changing the property type means changing both type arguments together.
      ''' </summary>
      Public Property MWST As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).MWSTColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).MWSTColumn, value)
        End Set
      End Property

      Public Property DEBWAEHRSL As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).DEBWAEHRSLColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).DEBWAEHRSLColumn, value)
        End Set
      End Property

      Public Property EUSTEUERID As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).EUSTEUERIDColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).EUSTEUERIDColumn, value)
        End Set
      End Property

      Public Property DEBITNR As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).DEBITNRColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).DEBITNRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The payment target fields ALLGZHLZIEL and TAXZHLZIEL are Double, unlike the Decimal
      ''' amounts further down. Code moving values between these groups has to convert between
      ''' Double and Decimal explicitly.
      ''' </summary>
      Public Property ALLGZHLZIEL As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, ADRSTable).ALLGZHLZIELColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, ADRSTable).ALLGZHLZIELColumn, value)
        End Set
      End Property

      Public Property TAXZHLZIEL As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, ADRSTable).TAXZHLZIELColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, ADRSTable).TAXZHLZIELColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DEBWBERECH is Decimal, which holds base-10 fractions exactly; for example, 0.1 plus 0.2
      ''' equals exactly 0.3 here, whereas with Double the sum is not exactly 0.3.
      ''' </summary>
      Public Property DEBWBERECH As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, ADRSTable).DEBWBERECHColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, ADRSTable).DEBWBERECHColumn, value)
        End Set
      End Property

      Public Property MAHNFBRIEF As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).MAHNFBRIEFColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).MAHNFBRIEFColumn, value)
        End Set
      End Property

      Public Property AUFBREGSL As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).AUFBREGSLColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).AUFBREGSLColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' LZTMAHNDAT is another DateTime accessor, read and written with the same generic pattern as
      ''' the change dates.
      ''' </summary>
      Public Property LZTMAHNDAT As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, ADRSTable).LZTMAHNDATColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, ADRSTable).LZTMAHNDATColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ANZMAHN is typed Double although its neighbours in this group are Integer or DateTime.
      ''' Callers that treat it as a count must convert or round it themselves.
      ''' </summary>
      Public Property ANZMAHN As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, ADRSTable).ANZMAHNColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, ADRSTable).ANZMAHNColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The KRE fields from here on mirror the DEB fields above: a currency string, a number, a
      ''' Double target and a Decimal value, each bound to its own column.
      ''' </summary>
      Public Property KREDITNRBEI As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KREDITNRBEIColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KREDITNRBEIColumn, value)
        End Set
      End Property

      Public Property KREWAEHRSL As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KREWAEHRSLColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KREWAEHRSLColumn, value)
        End Set
      End Property

      Public Property KREDITNR As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KREDITNRColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KREDITNRColumn, value)
        End Set
      End Property

      Public Property KREZHLZIEL As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, ADRSTable).KREZHLZIELColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, ADRSTable).KREZHLZIELColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' KREWBERECH matches DEBWBERECH in using Decimal, so amounts from both sides can be combined
      ''' without conversion.
      ''' </summary>
      Public Property KREWBERECH As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, ADRSTable).KREWBERECHColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, ADRSTable).KREWBERECHColumn, value)
        End Set
      End Property

      Public Property DEBITNRBEI As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).DEBITNRBEIColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).DEBITNRBEIColumn, value)
        End Set
      End Property

      Public Property ADRMEMO As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).ADRMEMOColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).ADRMEMOColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The address text fields from ORT through POSTFACH are all plain String accessors with no
      ''' formatting or validation in the row. Whatever string is set is passed to Set unchanged.
      ''' </summary>
      Public Property ORT As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).ORTColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).ORTColumn, value)
        End Set
      End Property

      Public Property PLZ As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).PLZColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).PLZColumn, value)
        End Set
      End Property

      Public Property PERBEZ As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).PERBEZColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).PERBEZColumn, value)
        End Set
      End Property

      Public Property LIEFADR As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).LIEFADRColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).LIEFADRColumn, value)
        End Set
      End Property

      Public Property POSTADR As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).POSTADRColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).POSTADRColumn, value)
        End Set
      End Property

      Public Property STRASSE As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).STRASSEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).STRASSEColumn, value)
        End Set
      End Property

      Public Property POSTFACH As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).POSTFACHColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).POSTFACHColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DEBITORKZ and KREDITORKZ are separate Integer columns. Nothing in the row keeps them
      ''' consistent with each other or with the DEB and KRE fields.
      ''' </summary>
      Public Property DEBITORKZ As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).DEBITORKZColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).DEBITORKZColumn, value)
        End Set
      End Property

      Public Property KREDITORKZ As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).KREDITORKZColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).KREDITORKZColumn, value)
        End Set
      End Property

      Public Property KREAC As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KREACColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KREACColumn, value)
        End Set
      End Property

      Public Property MAHNENTF As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).MAHNENTFColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).MAHNENTFColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ANSICHTP01KURZ is an Integer accessor with the same cast and generic call as every other
      ''' property; its column is registered in AddColumns right after MAHNENTF.
      ''' </summary>
      Public Property ANSICHTP01KURZ As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).ANSICHTP01KURZColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).ANSICHTP01KURZColumn, value)
        End Set
      End Property

      Public Property ALTERKEY As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).ALTERKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).ALTERKEYColumn, value)
        End Set
      End Property

      Public Property RGTXINBWSL As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).RGTXINBWSLColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).RGTXINBWSLColumn, value)
        End Set
      End Property

      Public Property ZUWNAME As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).ZUWNAMEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).ZUWNAMEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DEBWBERECHEINH and KREWBERECHEINH are String companions to the Decimal DEBWBERECH and
      ''' KREWBERECH. They are stored in separate columns, so updating an amount does not change its
      ''' companion string.
      ''' </summary>
      Public Property DEBWBERECHEINH As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).DEBWBERECHEINHColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).DEBWBERECHEINHColumn, value)
        End Set
      End Property

      Public Property KREWBERECHEINH As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KREWBERECHEINHColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KREWBERECHEINHColumn, value)
        End Set
      End Property

      Public Property UZPRÄFIX As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).UZPRÄFIXColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).UZPRÄFIXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' LENLFDNR is Integer. The row applies no range check, so any Integer value reaches the
      ''' column through Set.
      ''' </summary>
      Public Property LENLFDNR As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).LENLFDNRColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).LENLFDNRColumn, value)
        End Set
      End Property

      Public Property KRESKTONR As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KRESKTONRColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KRESKTONRColumn, value)
        End Set
      End Property

      Public Property AUFBREGSLTAX As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).AUFBREGSLTAXColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).AUFBREGSLTAXColumn, value)
        End Set
      End Property

      Public Property KREWBERECHENTF As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).KREWBERECHENTFColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).KREWBERECHENTFColumn, value)
        End Set
      End Property

      Public Property KREVSTSL As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).KREVSTSLColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).KREVSTSLColumn, value)
        End Set
      End Property

      Public Property MASKBEZ As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSTable).MASKBEZColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, ADRSTable).MASKBEZColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' TAXZHLZIELRGDT is Integer while TAXZHLZIEL is Double. The two are independent columns with
      ''' different stored types.
      ''' </summary>
      Public Property TAXZHLZIELRGDT As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, ADRSTable).TAXZHLZIELRGDTColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, ADRSTable).TAXZHLZIELRGDTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' KREVOLGRANZ is Double and KREVOLGRBETR below is Decimal. This mixed typing follows the
      ''' column definitions, so each accessor must keep the type argument of its own column.
      ''' </summary>
      Public Property KREVOLGRANZ As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, ADRSTable).KREVOLGRANZColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, ADRSTable).KREVOLGRANZColumn, value)
        End Set
      End Property

      Public Property KREVOLGRBETR As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, ADRSTable).KREVOLGRBETRColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, ADRSTable).KREVOLGRBETRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' WARNSTGR is a Double accessor following the same pattern. Its type argument must stay
      ''' Double to match the property and the column.
      ''' </summary>
      Public Property WARNSTGR As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, ADRSTable).WARNSTGRColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, ADRSTable).WARNSTGRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STANDDATUM is the last typed accessor in this class and the DateTime column added in
      ''' AddColumns just after WARNSTGR. Like every property above, its getter and setter each look
      ''' up the column afresh through the container on every call.
      ''' </summary>
      Public Property STANDDATUM As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, ADRSTable).STANDDATUMColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, ADRSTable).STANDDATUMColumn, value)
        End Set
      End Property

    End Class ' ADRSRow

  End Class ' ADRSTable

End Class 'ADRSView

' namespace PO7DataClassLibrary.BaseTypes.P6.ADRS
End Namespace
'----------------------------------------------------------------------------------------------------------------

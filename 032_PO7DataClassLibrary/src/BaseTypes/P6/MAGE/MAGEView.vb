' Declares the MAGE view, a partial ModelView subclass that holds one typed column field per
' exposed column and offers four ways to build it. Each constructor gives the base class the view
' name "MAGE" and either a MAGETable or a parent row with a ModelRelation, and ModelView does the
' actual setup. The document constructor wraps the document in a new MAGETable and then chains to
' the table constructor. The column fields are protected and stay Nothing until something assigns
' them.
#Region "Imports..."


Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.P6.MAGE

    Partial Public Class MAGEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Fields..."
        ''' <summary>
        ''' Each column field is a ModelColumn(Of T, T) with the same type in both slots. The MAGE_
        ''' fields carry String, Decimal, Date or Integer data, and none of them has an initializer.
        ''' </summary>
        Protected _MAGE_AMTAZColumn As ModelColumn(Of String, String)
        Protected _MAGE_AMTBETRAGGESColumn As ModelColumn(Of Decimal, Decimal)
        Protected _MAGE_AMTQUIDATColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_AMTZHLDATColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_AUSDIREKTColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_AUSRECHColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_AUSTAXColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_BEMERKUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' DATUMÄN1 to DATUMÄN3 are three parallel Date columns, matched in count by the three
        ''' USERÄN String columns further down.
        ''' </summary>
        Protected _MAGE_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _MAGE_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _MAGE_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _MAGE_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_FREIGABEDATColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_FREIGABEUIDColumn As ModelColumn(Of String, String)
        Protected _MAGE_GEPFLLDATColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_MUSTERBEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _MAGE_OPKOKYColumn As ModelColumn(Of String, String)
        Protected _MAGE_PKEYColumn As ModelColumn(Of String, String)
        Protected _MAGE_QUIERSTELLENColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_RECHKYColumn As ModelColumn(Of String, String)
        Protected _MAGE_REGFLLDATColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_RGGUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_RGSTORNIERTColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_SAMMELZHLColumn As ModelColumn(Of Integer, Integer)
        Protected _MAGE_SQLFLLDATColumn As ModelColumn(Of Date, Date)
        Protected _MAGE_TAXKYColumn As ModelColumn(Of String, String)
        Protected _MAGE_USERÄN1Column As ModelColumn(Of String, String)
        Protected _MAGE_USERÄN2Column As ModelColumn(Of String, String)
        Protected _MAGE_USERÄN3Column As ModelColumn(Of String, String)
        Protected _MAGE_USERZUColumn As ModelColumn(Of String, String)
        Protected _MAGE_WÄHRSLColumn As ModelColumn(Of String, String)
        Protected _MAGE_ZHLLISTNRColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' From here on every field is String-typed and belongs to a group that shares a prefix.
        ''' Each group has VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE variants, so
        ''' a change to one variant should be weighed against its siblings.
        ''' </summary>
        Protected _AMTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTQUIUID_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Only the AMTQUIUID and AMTZHLUID groups have a VALUE1 variant, which gives these two
        ''' groups six fields instead of five.
        ''' </summary>
        Protected _AMTQUIUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _AMTQUIUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTQUIUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTQUIUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTQUIUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTZHLART_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTZHLART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTZHLART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTZHLART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTZHLART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTZHLFREIGABE_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTZHLFREIGABE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTZHLFREIGABE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTZHLFREIGABE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTZHLUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTZHLUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _AMTZHLUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTZHLUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTZHLUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTZHLUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GEPABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
        Protected _GEPABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GEPABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GEPABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GEPABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REGABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
        Protected _REGABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _REGABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REGABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REGABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors..."

#Region "Constructors (ModelDocument)"

        ''' <summary>
        ''' Creates a new MAGETable around the document on every call and chains to the table
        ''' constructor. Two views built from the same document therefore each get their own table
        ''' instance rather than sharing one.
        ''' </summary>
        Public Sub New(ByVal [document] As MAGEDocument)
            Me.New(New MAGETable([document]))

        End Sub
#End Region

#Region "Constructors (ModelTable)"

        ''' <summary>
        ''' Passes the fixed view name "MAGE" and the table to ModelView. The same literal appears
        ''' in all three constructors that call MyBase.New, so renaming the view means changing it
        ''' in each of them.
        ''' </summary>
        Public Sub New(ByVal mt As MAGETable)
            MyBase.New("MAGE", mt)
        End Sub
#End Region

#Region "Constructors (ModelRowView)"

        ''' <summary>
        ''' Builds the view from a parent MAGERowView and the ModelRelation that links it to this
        ''' view, and leaves it to the base class to interpret that relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As MAGERowView, ByVal relation As ModelRelation)
            MyBase.New("MAGE", parentRow, relation)

        End Sub

#End Region

#Region "Constructors (ModelRowBase)"
#Region "Constructors (MAGETable.MAGERow)"


        ''' <summary>
        ''' Works like the row-view overload but takes a MAGETable.MAGERow directly, so a caller
        ''' holding a raw table row need not wrap it in a MAGERowView first.
        ''' </summary>
        Public Sub New(ByVal parentRow As MAGETable.MAGERow, ByVal relation As ModelRelation)
            MyBase.New("MAGE", parentRow, relation)

        End Sub

#End Region
#End Region

#End Region

    End Class

End Namespace

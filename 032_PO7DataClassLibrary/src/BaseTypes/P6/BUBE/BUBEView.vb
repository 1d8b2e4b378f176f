' Defines a view named "BUBE", built on the ModelView base class. It holds one protected, typed
' column field for each view column. Four constructors choose where the view comes from: a
' document, an existing table, or a parent row reached through a relation. The document
' constructor wraps the document in a new BUBETable and passes it to the table constructor, so
' both top-level routes end in the same base call.
Imports System
Imports System.Object

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.BUBE

    Partial Public Class BUBEView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "View-Columns"
        ''' <summary>
        ''' Each column field gives ModelColumn the same type for both type arguments, such as
        ''' String and String. Across the fields below those types are String, Date, Integer or
        ''' Decimal, so changing a field's type means changing both arguments together.
        ''' </summary>
        Protected _BUBE_BEZPKEYColumn As ModelColumn(Of String, String)
        Protected _BUBE_BLGDATUMColumn As ModelColumn(Of Date, Date)
        Protected _BUBE_BLGNRColumn As ModelColumn(Of String, String)
        Protected _BUBE_BRUTTOAUFTColumn As ModelColumn(Of Integer, Integer)
        Protected _BUBE_BUNRColumn As ModelColumn(Of String, String)
        Protected _BUBE_BUPERColumn As ModelColumn(Of String, String)
        Protected _BUBE_DATEVUEBERGABEDATUMColumn As ModelColumn(Of Date, Date)
        Protected _BUBE_DATEVUEBERGABEFLGColumn As ModelColumn(Of Integer, Integer)
        Protected _BUBE_DATEVUEBERGABEUIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The ÄN1 to ÄN3 dates and the ZU date form a group of four Date columns. The USERÄN1 to
        ''' USERÄN3 and USERZU String columns further down match them one for one.
        ''' </summary>
        Protected _BUBE_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _BUBE_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _BUBE_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _BUBE_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _BUBE_GESBUBRUTTOColumn As ModelColumn(Of Decimal, Decimal)
        Protected _BUBE_JOURNALSEITEColumn As ModelColumn(Of String, String)
        Protected _BUBE_MERKSUMMEColumn As ModelColumn(Of Decimal, Decimal)
        Protected _BUBE_OPBUKYColumn As ModelColumn(Of String, String)
        Protected _BUBE_OPDIFKYColumn As ModelColumn(Of String, String)
        Protected _BUBE_PKEYColumn As ModelColumn(Of String, String)
        Protected _BUBE_STANDORTColumn As ModelColumn(Of String, String)
        Protected _BUBE_STORNIERTColumn As ModelColumn(Of Integer, Integer)
        Protected _BUBE_STORNOColumn As ModelColumn(Of Integer, Integer)
        Protected _BUBE_USERÄN1Column As ModelColumn(Of String, String)
        Protected _BUBE_USERÄN2Column As ModelColumn(Of String, String)
        Protected _BUBE_USERÄN3Column As ModelColumn(Of String, String)
        Protected _BUBE_USERZUColumn As ModelColumn(Of String, String)
        Protected _BUBE_VERBUCHTColumn As ModelColumn(Of Integer, Integer)
        Protected _BUBE_WÄHRSLColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' From here on, columns come in String blocks keyed by a prefix, each with VALUE, VALUEDB,
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE forms. Only BEZDATSEG adds VALUE1 to VALUE5,
        ''' giving it ten fields instead of five.
        ''' </summary>
        Protected _ADRSNR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRSNR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRSNR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUE1Column As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUE2Column As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUE3Column As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUE4Column As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUE5Column As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BUTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _BUTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BUTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BUTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BUTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FORDVERBKTO_VALUEColumn As ModelColumn(Of String, String)
        Protected _FORDVERBKTO_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FORDVERBKTO_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FORDVERBKTO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FORDVERBKTO_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructor"

        ''' <summary>
        ''' Creates a new BUBETable around the given document and chains through MyClass.New to the
        ''' table constructor. On this path the "BUBE" name given to the base is therefore set in
        ''' just one place.
        ''' </summary>
        Public Sub New(ByVal document As BUBEDocument)
            MyClass.New(New BUBEView.BUBETable(document))
        End Sub

        ''' <summary>
        ''' Top-level form, where the base receives the fixed view name "BUBE" together with the
        ''' given table.
        ''' </summary>
        Public Sub New(ByVal mt As BUBETable)
            MyBase.New("BUBE", mt)
        End Sub

        ''' <summary>
        ''' Child-view form, which builds the view under parentRow along relation with the same
        ''' "BUBE" name. This overload takes a row view as the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As BUBEView.BUBERowView, ByVal relation As ModelRelation)
            MyBase.New("BUBE", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a raw table row as the parent instead of a row view, and forwards the same three
        ''' arguments to the base. The two overloads differ only in the parent type used to pick the
        ''' overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As BUBEView.BUBETable.BUBERow, ByVal relation As ModelRelation)
            MyBase.New("BUBE", parentRow, relation)
        End Sub

#End Region

    End Class

End Namespace

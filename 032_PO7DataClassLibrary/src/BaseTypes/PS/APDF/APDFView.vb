' Declares a model view over APDF data, derived from ModelView, whose protected column handles
' cover the view's own APDF_ fields plus several prefixed lookup groups. Instances come from a
' document, from an existing APDFTable, or as a detail view bound to a parent row and a relation.
' The document constructor wraps the document in a new table and then chains to the table
' constructor. Every constructor passes the same name string to the base class.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.DataClasses
Imports PO7DataClassLibrary.BaseTypes.ModelIdentification
Imports PO7DataClassLibrary.BaseTypes.ERP
Imports PO7DataClassLibrary.Data.SQL

Namespace BaseTypes.PS.APDF

    Partial Public Class APDFView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "View Columns delaration"
        ''' <summary>
        ''' Every APDF_ column uses the same type for both type arguments except LARGEICON and
        ''' LOADTYPE. ICONINDEX and ICONSOURCE are the only Double columns in the view.
        ''' </summary>
        Protected _APDF_APDFTYPColumn As ModelColumn(Of Integer, Integer)
        Protected _APDF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _APDF_CAPTIONColumn As ModelColumn(Of String, String)
        Protected _APDF_COPYMODEColumn As ModelColumn(Of Integer, Integer)
        Protected _APDF_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
        Protected _APDF_FUNCTIONNAMEColumn As ModelColumn(Of String, String)
        Protected _APDF_ICONINDEXColumn As ModelColumn(Of Double, Double)
        Protected _APDF_ICONSOURCEColumn As ModelColumn(Of Double, Double)
        ''' <summary>
        ''' Unlike most columns here, the two type arguments differ: Boolean first, Integer second.
        ''' LOADTYPE below is declared the same way.
        ''' </summary>
        Protected _APDF_LARGEICONColumn As ModelColumn(Of Boolean, Integer)
        Protected _APDF_LISTFILTERColumn As ModelColumn(Of String, String)
        Protected _APDF_LOADTYPEColumn As ModelColumn(Of Boolean, Integer)
        Protected _APDF_PKEYColumn As ModelColumn(Of String, String)
        Protected _APDF_PRECONDITIONColumn As ModelColumn(Of String, String)
        Protected _APDF_PRIOColumn As ModelColumn(Of Integer, Integer)
        Protected _APDF_QMODEColumn As ModelColumn(Of String, String)
        Protected _APDF_TARGETFILTERColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' IDX is the only Integer column outside the APDF_ prefix; every column declared from
        ''' LFLDPARAMS onward is a String column.
        ''' </summary>
        Protected _APDFST01_IDXColumn As ModelColumn(Of Integer, Integer)
        Protected _APDFST01_LFLDPARAMSColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Each prefixed group from here to the end of the region has VALUE, VALUEDB, VALUEFIC,
        ''' VALUEINFOCONDPARAM and VALUEQMODE columns. The groups differ only in how many numbered
        ''' VALUE columns they add, and LFLDPKEY adds the most, seven.
        ''' </summary>
        Protected _LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE4Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' APDXCONTEXT and BASECONTEXT below share the same layout, each adding two numbered VALUE
        ''' columns to the common five.
        ''' </summary>
        Protected _APDXCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _APDXCONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _APDXCONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Protected _APDXCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _APDXCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _APDXCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _APDXCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BASECONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _BASECONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _BASECONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Protected _BASECONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BASECONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BASECONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BASECONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' COREFUNCTION adds no numbered VALUE columns, and neither does LISTPKEY, while ICON and
        ''' QERY each add exactly one.
        ''' </summary>
        Protected _COREFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Protected _COREFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _COREFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COREFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COREFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ICON_VALUEColumn As ModelColumn(Of String, String)
        Protected _ICON_VALUE1Column As ModelColumn(Of String, String)
        Protected _ICON_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ICON_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ICON_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _LISTPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _QERY_VALUEColumn As ModelColumn(Of String, String)
        Protected _QERY_VALUE1Column As ModelColumn(Of String, String)
        Protected _QERY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _QERY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _QERY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _QERY_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Initalizes a new instance of <see cref="APDFView"/> object
        ''' </summary>
        ''' <param name="document"></param>
        ''' <remarks></remarks>
        Public Sub New(document As APDFDocument)
            ' Each call builds a fresh APDFTable from the document, so two views created this way
            ' from one document do not share a table instance through this constructor.
            Me.New(New APDFView.APDFTable(document))
        End Sub

        ''' <summary>
        ''' Initalizes a new instance of <see cref="APDFView"/> based upon a table
        ''' </summary>
        ''' <param name="mt"></param>
        ''' <remarks></remarks>
        Public Sub New(mt As APDFTable)
            ' The literal "APDF" is handed to the base class as the view name. All four
            ' constructors pass this same string, so a change here must be repeated in the
            ' detail-view overloads.
            MyBase.New("APDF", mt)
        End Sub

        ''' <summary>
        ''' Initializes a 'detail view' of an <see cref="APDFView"/> based upon a related <see cref="APDFRowView"/>
        ''' where a relation is established from this table to another table
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        ''' <remarks></remarks>
        Public Sub New(parentRow As APDFView.APDFRowView, relation As ModelRelation)
            ' Builds a detail view rooted at a row of another APDFView. The parent row and the
            ' relation go to the base class unchanged.
            MyBase.New("APDF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a 'detail view' of an <see cref="APDFView"/> based upon a related <see cref="APDFRow"/>
        ''' where a relation is established from this table to another table
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        ''' <remarks></remarks>
        Public Sub New(parentRow As APDFTable.APDFRow, relation As ModelRelation)
            ' Same as the overload above, but it takes a table row instead of a row view. Because
            ' the overloads differ only in the parent's type, the compiler picks one by the
            ' argument's static type.
            MyBase.New("APDF", parentRow, relation)
        End Sub

    End Class

End Namespace

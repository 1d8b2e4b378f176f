' Defines a model view over the model named "RGPO_RGPOST02" and declares its typed column fields
' on top of ObroFen's ModelView base. Each constructor passes that same fixed name to the base,
' along with either a whole RGPOST02Table or a parent row plus a ModelRelation. With a table, the
' view covers that table. With a parent and relation, the base receives the row and the relation
' that links this view to it. The parent can be a row or row view from RGPOView, or from this same
' RGPOST02 model, so one view can hang under another of its own kind. The class is Partial, so its
' other declarations may supply more members.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.Utils

Namespace BaseTypes.P6.RGPO
  
  Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

    #Region "Columns"
    ''' <summary>
    ''' Numeric columns use the same type for both generic arguments of ModelColumn. Most are
    ''' Decimal, the type to keep so amounts and factors are stored without binary rounding.
    ''' </summary>
    Protected _RGPOST02_FAKTORColumn As ModelColumn(Of Decimal, Decimal)
    Protected _RGPOST02_FREMDWBTRColumn As ModelColumn(Of Decimal, Decimal)
    Protected _RGPOST02_OPWBTRColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>
    ''' This one and _RGPOST02_WKURSVONEUROColumn are the only Double columns. Code that mixes them
    ''' with the Decimal columns needs an explicit conversion.
    ''' </summary>
    Protected _RGPOST02_WKURSNACHEUROColumn As ModelColumn(Of Double, Double)
    Protected _RGPOST02_WFAKTORNACHEUROColumn As ModelColumn(Of Decimal, Decimal)
    Protected _RGPOST02_WKURSVONEUROColumn As ModelColumn(Of Double, Double)
    Protected _RGPOST02_WFAKTORVONEUROColumn As ModelColumn(Of Decimal, Decimal)
    Protected _RGPOST02_AUSLFKTColumn As ModelColumn(Of Decimal, Decimal)
    Protected _RGPOST02_RABATTColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>
    ''' The only String column carrying the RGPOST02 prefix.
    ''' </summary>
    Protected _RGPOST02_PREISSTColumn As ModelColumn(Of String, String)
    Protected _RGPOST02_RGWBTRColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>
    ''' String columns come in groups that share a prefix, each with the suffixes VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Only the ABRCODE, BEAGRU and UIDBEA groups also
    ''' have VALUE1, so a change applied to every group must handle that difference.
    ''' </summary>
    Protected _ABRCODE_VALUEColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUE1Column As ModelColumn(Of String, String)
    Protected _BEAGRU_VALUEColumn As ModelColumn(Of String, String)
    Protected _BEAGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BEAGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BEAGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BEAGRU_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BEAGRU_VALUE1Column As ModelColumn(Of String, String)
    Protected _BTRCODE_VALUEColumn As ModelColumn(Of String, String)
    Protected _BTRCODE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BTRCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BTRCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BTRCODE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FREMDWSL_VALUEColumn As ModelColumn(Of String, String)
    Protected _FREMDWSL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FREMDWSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FREMDWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FREMDWSL_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _IDCODE_VALUEColumn As ModelColumn(Of String, String)
    Protected _IDCODE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _IDCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _IDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _IDCODE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _KNDAKTIVCD_VALUEColumn As ModelColumn(Of String, String)
    Protected _KNDAKTIVCD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KNDAKTIVCD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KNDAKTIVCD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KNDAKTIVCD_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _KNDCODE_VALUEColumn As ModelColumn(Of String, String)
    Protected _KNDCODE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KNDCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KNDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KNDCODE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _SECID_VALUEColumn As ModelColumn(Of String, String)
    Protected _SECID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SECID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SECID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SECID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UIDBEA_VALUEColumn As ModelColumn(Of String, String)
    Protected _UIDBEA_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UIDBEA_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UIDBEA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UIDBEA_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UIDBEA_VALUE1Column As ModelColumn(Of String, String)
    #End Region

    #Region "Interface"
    #Region "Constructors"
    ''' <summary>
    ''' Builds the view straight over the given table, with no parent row or relation.
    ''' </summary>
    Public Sub New( mt as RGPOST02Table )
      MyBase.New( "RGPO_RGPOST02", mt )
    End Sub

    ''' <summary>
    ''' Builds a child view beneath a row view of RGPOView. The relation decides which RGPOST02 rows
    ''' belong to that parent.
    ''' </summary>
    Public Sub New( parentRow As RGPOView.RGPORowView, relation As ModelRelation )
      MyBase.New( "RGPO_RGPOST02", parentRow, relation )
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but it takes the underlying RGPORow itself.
    ''' </summary>
    Public Sub New( parentRow As RGPOView.RGPOTable.RGPORow, relation As ModelRelation )
      MyBase.New( "RGPO_RGPOST02", parentRow, relation )
    End Sub

    ''' <summary>
    ''' Accepts a row view of this same view type as parent, so RGPOST02 views can nest through the
    ''' given relation.
    ''' </summary>
    Public Sub New( parentRow As RGPOST02RowView, relation As ModelRelation )
      MyBase.New( "RGPO_RGPOST02", parentRow, relation )
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but it takes a raw RGPOST02Row as the parent.
    ''' </summary>
    Public Sub New( parentRow As RGPOST02Table.RGPOST02Row, relation As ModelRelation )
      MyBase.New( "RGPO_RGPOST02", parentRow, relation )
    End Sub

    #End Region

    #End Region


  End Class

End Namespace

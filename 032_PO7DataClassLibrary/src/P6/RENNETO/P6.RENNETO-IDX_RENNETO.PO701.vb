' Defines the root RENNETO view, table and row classes, which RENNETODocument uses as its main
' container. A RENNETO view is built over a table that belongs to a document, or under a RENNETO
' parent row. The RENNETO table builds the full set of child tables, including BV_AUFT, with
' itself as their parent. The row view adds ANTEIL, a value looked up for the row's cost centre in
' the packed UZ text. It also raises a change notice for ANTEIL whenever the UZ column changes, so
' bound controls refresh it.
Imports System
Imports System.Collections
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Forms
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.AKLI
Imports PO7DataClassLibrary.P6.RENNETO

Namespace P6.RENNETO
  Partial Public Class RENNETOView
    Inherits BaseTypes.P6.RENNETO.RENNETOView
    
    ''' <summary>
    ''' Each call creates a new RENNETOTable for the document. Two views built this way do not share a
    ''' table.
    ''' </summary>
    Public Sub New(ByVal document As RENNETODocument)
      Me.New(New RENNETOTable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table. The document constructor above always passes a new one.
    ''' </summary>
    Public Sub New(ByVal mt As RENNETOTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The two constructors with a parent row let a RENNETO view hang under another RENNETO row.
    ''' </summary>
    Public Sub New(ByVal parentRow As RENNETORowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RENNETOTable.RENNETORow, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    #Region "ModelView Interface"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Each inner row must be a RENNETORow, or CType throws an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New RENNETORowView(Me, CType(innerRow, RENNETOView.RENNETOTable.RENNETORow))
    End Function

    ''' <summary>
    ''' Reports the row-view type that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RENNETORowView)
      End Get
    End Property

    #End Region

    Partial Public Class RENNETOTable
      Inherits BaseTypes.P6.RENNETO.RENNETOView.RENNETOTable
      
      ''' <summary>
      ''' Protected, so a table without a document is only built by Clone and subclasses.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal document As RENNETODocument)
        MyBase.New(document)
      End Sub

      #Region "ModelTable Interface"

      ''' <summary>
      ''' The copy starts without a document and is finished by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New RENNETOTable())
      End Function

      ''' <summary>
      ''' Builds every child table of RENNETO with this table as its parent. Some come from local view
      ''' classes and some from the base types or the specialized library.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim vRENNETO As RENNETOView.RENNETOTable = Me
        Dim vBV_AUFT: vBV_AUFT = New BV_AUFTView.BV_AUFTTable(vRENNETO)
        Dim vBV_BETRAEGE As BV_BETRAEGEView.BV_BETRAEGETable: vBV_BETRAEGE = New BV_BETRAEGEView.BV_BETRAEGETable(vRENNETO)
        Dim vFEGRU: vFEGRU = New FEGRUView.FEGRUTable(vRENNETO)
        Dim vVIELZWIDBER As VIELZWIDBERView.VIELZWIDBERTable: vVIELZWIDBER = New VIELZWIDBERView.VIELZWIDBERTable(vRENNETO)
        Dim vABRCD As BaseTypes.P6.RENNETO.RENNETOView.ABRCDTable: vABRCD = New BaseTypes.P6.RENNETO.RENNETOView.ABRCDTable(vRENNETO)
        Dim vADRS As BaseTypes.P6.RENNETO.RENNETOView.ADRSTable: vADRS = New BaseTypes.P6.RENNETO.RENNETOView.ADRSTable(vRENNETO)
        Dim vBEAID: vBEAID = New BaseTypes.P6.RENNETO.RENNETOView.BEAIDTable(vRENNETO)
        Dim vBUTYP As BaseTypes.P6.RENNETO.RENNETOView.BUTYPTable: vBUTYP = New BaseTypes.P6.RENNETO.RENNETOView.BUTYPTable(vRENNETO)
        Dim vEWSL As BaseTypes.P6.RENNETO.RENNETOView.EWSLTable: vEWSL = New BaseTypes.P6.RENNETO.RENNETOView.EWSLTable(vRENNETO)
        Dim vFOERDERAKTE As BaseTypes.P6.RENNETO.RENNETOView.FOERDERAKTETable: vFOERDERAKTE = New BaseTypes.P6.RENNETO.RENNETOView.FOERDERAKTETable(vRENNETO)
        Dim vFWSL As BaseTypes.P6.RENNETO.RENNETOView.FWSLTable: vFWSL = New BaseTypes.P6.RENNETO.RENNETOView.FWSLTable(vRENNETO)
        Dim vGEBONR: vGEBONR = New BaseTypes.P6.RENNETO.RENNETOView.GEBONRTable(vRENNETO)
        Dim vKOSTENSTELLE: vKOSTENSTELLE = New BaseTypes.P6.RENNETO.RENNETOView.KOSTENSTELLETable(vRENNETO)
        Dim vRGAUSGNR As BaseTypes.P6.RENNETO.RENNETOView.RGAUSGNRTable: vRGAUSGNR = New BaseTypes.P6.RENNETO.RENNETOView.RGAUSGNRTable(vRENNETO)
        Dim vSTATUS As BaseTypes.P6.RENNETO.RENNETOView.STATUSTable: vSTATUS = New BaseTypes.P6.RENNETO.RENNETOView.STATUSTable(vRENNETO)
        Dim vUSERDATAENIDBER: vUSERDATAENIDBER = New BaseTypes.P6.RENNETO.RENNETOView.USERDATAENIDBERTable(vRENNETO)
        Dim vUSERDATZUIDBER: vUSERDATZUIDBER = New BaseTypes.P6.RENNETO.RENNETOView.USERDATZUIDBERTable(vRENNETO)
        Dim vUZ As BaseTypes.P6.RENNETO.RENNETOView.UZTable: vUZ = New BaseTypes.P6.RENNETO.RENNETOView.UZTable(vRENNETO)
        Dim vVAKTE As BaseTypes.P6.RENNETO.RENNETOView.VAKTETable: vVAKTE = New BaseTypes.P6.RENNETO.RENNETOView.VAKTETable(vRENNETO)
        Dim vWBELASTENUID As BaseTypes.P6.RENNETO.RENNETOView.WBELASTENUIDTable: vWBELASTENUID = New BaseTypes.P6.RENNETO.RENNETOView.WBELASTENUIDTable(vRENNETO)
        Dim vWBELASTETUID As BaseTypes.P6.RENNETO.RENNETOView.WBELASTETUIDTable: vWBELASTETUID = New BaseTypes.P6.RENNETO.RENNETOView.WBELASTETUIDTable(vRENNETO)
        Dim vWBELSTSL As BaseTypes.P6.RENNETO.RENNETOView.WBELSTSLTable: vWBELSTSL = New BaseTypes.P6.RENNETO.RENNETOView.WBELSTSLTable(vRENNETO)
        Dim vZHLART As BaseTypes.P6.RENNETO.RENNETOView.ZHLARTTable: vZHLART = New BaseTypes.P6.RENNETO.RENNETOView.ZHLARTTable(vRENNETO)
        Dim vZHLLSTNR As BaseTypes.P6.RENNETO.RENNETOView.ZHLLSTNRTable: vZHLLSTNR = New BaseTypes.P6.RENNETO.RENNETOView.ZHLLSTNRTable(vRENNETO)
        Dim vZHLVERANLUID As BaseTypes.P6.RENNETO.RENNETOView.ZHLVERANLUIDTable: vZHLVERANLUID = New BaseTypes.P6.RENNETO.RENNETOView.ZHLVERANLUIDTable(vRENNETO)
      End Sub

      ''' <summary>
      ''' Always returns a new view over this table alone. Both parentRelation and parentRow are
      ''' ignored, so a RENNETO view is never parented through this path.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New RENNETOView(Me)
      End Function

      ''' <summary>
      ''' Creates a row owned by this table and passes it through InitRow, matching RowType below.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New RENNETORow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(RENNETORow)
        End Get
      End Property

      #End Region

      Partial Public Class RENNETORow
        Inherits BaseTypes.P6.RENNETO.RENNETOView.RENNETOTable.RENNETORow
        
        Public Sub New(ByVal table As RENNETOTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Partial Public Class RENNETORowView
      Inherits BaseTypes.P6.RENNETO.RENNETOView.RENNETORowView
      
      Public Sub New(ByVal container As RENNETOView, _
          ByVal innerRow As RENNETOTable.RENNETORow)
        MyBase.New(container, innerRow)
      End Sub

      ''' <summary>
      ''' UZ_VALUE5 holds entries separated by ";", each of the form "key|value". ANTEIL returns the
      ''' value whose key equals KOSTENSTELLE_VALUEDB, or Nothing if there is no such entry. For
      ''' example, with "10|25;20|75" and key "20", the second entry matches and "75" is returned.
      ''' </summary>
      Public ReadOnly Property ANTEIL() As String
        Get
          Dim uz$: uz = UZ_VALUE5

          ' A quick substring test skips parsing when the text is empty or cannot contain the key.
          ' It can still pass without an exact match. For example, key "20" is found inside
          ' "120|40", but no entry's key equals "20", so the loop ends and Nothing is returned.
          If Not (String.IsNullOrEmpty(uz) OrElse Not uz.Contains(String.Format("{0}|", KOSTENSTELLE_VALUEDB))) Then
            For Each uzEntry In uz.Split(";".ToCharArray)
              ' Empty entries, such as the one after a trailing ";", are skipped.
              If Not String.IsNullOrEmpty(uzEntry) Then
                Dim uzValues$() = uzEntry.Split("|".ToCharArray)
                ' The key is compared as a whole, not as a prefix, so only an exact key match
                ' returns a value.
                If uzValues(0).Equals(KOSTENSTELLE_VALUEDB) Then Return uzValues(1)
              End If
            Next
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      ''' Runs for every column change and always calls the base afterwards.
      ''' </summary>
      Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
        ' Only a change in the _UZ_VALUEDBColumn column raises the extra ANTEIL notice. The cast
        ' assumes this row view sits in a RENNETOView.
        If (e.Column Is CType(View, RENNETOView)._UZ_VALUEDBColumn) Then
          ' The notice carries the freshly computed ANTEIL, read after the column has changed.
          OnPropertyChanged(Of String)("ANTEIL", ANTEIL, String.Empty)
        End If
        MyBase.OnPropertyChanged(e)
      End Sub

    End Class

  End Class

End Namespace

' Defines a model document whose main container is a VZDF table. Validation walks each main row
' and reports value-list settings on rows that have VZDFST01 children, and duplicate IDKEY values
' among those children, as errors tied to a row and column.
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PO.VZDF

<ModelDocument("PO.VZDF")>
Public Class VZDFDocument
  Inherits ModelDocument

  ''' <summary>
  ''' Shared initializer runs when the type initializes, so column definitions are loaded before any
  ''' instance builds its table.
  ''' </summary>
  Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

  Private Shared ReadOnly _loadDefinitionResult As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()


  Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
    Return New VZDFView.VZDFTable(Me)
  End Function


  ''' <summary>
  ''' Each main row gets both checks, in this order, and all errors collect in one results list.
  ''' </summary>
  Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    For Each r As VZDFView.VZDFTable.VZDFRow In MainTable.Rows
      CheckAnzahlDatenQuellen(vc, r)
      CheckIdKeyEindeutigkeit(vc, r)
    Next
  End Sub


  Private Sub CheckAnzahlDatenQuellen(ByVal vc As ValidationContext, ByVal rVZDF As VZDFView.VZDFTable.VZDFRow)

    ' The value-list fields count only when child rows exist, so a row without children passes
    ' this check whatever they hold.
    If rVZDF.VZDFST01_Rows.Count > 0 Then
      ' Wertebereichsdokumente haben in VZDF nix zu suchen. Muss als VTxx Dokument abgelegt werden.
      If (Not String.IsNullOrEmpty(rVZDF.VALUELISTCONTEXT) OrElse _
          Not String.IsNullOrEmpty(rVZDF.VALUELISTICPARAM) OrElse _
          Not String.IsNullOrEmpty(rVZDF.VALUELISTQMODE)) Then

        VlHlp.AddError(vc.ValidationResults, My.Resources.P7VZDF.errVZDFValuelistAndValueContext, rVZDF.VALUELISTCONTEXT_Row.RowIdentifier, rVZDF.VALUELISTCONTEXT_Row.Table.Columns.Column("VALUEDB"))
      End If
    End If
  End Sub


  Private Sub CheckIdKeyEindeutigkeit(ByVal vc As ValidationContext, ByVal rVZDF As VZDFView.VZDFTable.VZDFRow)
    Dim seenKeys As New List(Of String)

    For Each r As VZDFST01View.VZDFST01Table.VZDFST01Row In rVZDF.VZDFST01_Rows
      ' KEY-Felder sind immer editierbar
      If VlHlp.EditAllowed(r, r.Table.Columns.Column("IDKEY")) Then
        ' Only repeats are flagged: with keys A, B, A, only the third row is reported. Rows that
        ' are not editable are neither checked nor remembered.
        If seenKeys.Contains(r.IDKEY) Then
          VlHlp.AddError(vc.ValidationResults, My.Resources.P7VZDF.errVZDFST01PrimaryKey, r.RowIdentifier, r.Table.Columns.Column("IDKEY"))
        End If
        seenKeys.Add(r.IDKEY)
      End If
    Next
  End Sub


  Public Class MissingRefIDHandler

  End Class


End Class
End Namespace

Imports asposePdf = Aspose.Pdf
Imports d = MELVANIA.Documents

Namespace Pdf
  Public Class AssociatedFilesRelationshipConverter

    ''' <summary>
    ''' Maps the wrapper relationship to AFRelationship by reference comparison. Nothing, FormData,
    ''' Schema and any value that matches nothing all give NoRelationship. So FormData sent through
    ''' here and back through the other overload returns as Unspecified, not FormData.
    ''' </summary>
    Public Shared Function Convert(value As d.Pdf.AssociatedFilesRelationship) As asposePdf.AFRelationship

      If value Is Nothing Then
        Return asposePdf.AFRelationship.NoRelationship
      ElseIf value Is d.Pdf.AssociatedFilesRelationship.Source Then
        Return asposePdf.AFRelationship.Source
      ElseIf value Is d.Pdf.AssociatedFilesRelationship.Data Then
        Return asposePdf.AFRelationship.Data
      ElseIf value Is d.Pdf.AssociatedFilesRelationship.Alternative Then
        Return asposePdf.AFRelationship.Alternative
      ElseIf value Is d.Pdf.AssociatedFilesRelationship.Supplement Then
        Return asposePdf.AFRelationship.Supplement
      ElseIf value Is d.Pdf.AssociatedFilesRelationship.EncryptedPayload Then
        Return asposePdf.AFRelationship.EncryptedPayload
      ElseIf value Is d.Pdf.AssociatedFilesRelationship.FormData Then
        Return asposePdf.AFRelationship.NoRelationship
      End If

      ' Schema is tested with Select Case instead of Is; its result is the same as the fallback
      ' below.
      Select Case value
        Case d.Pdf.AssociatedFilesRelationship.Schema
          Return asposePdf.AFRelationship.NoRelationship
      End Select

      Return asposePdf.AFRelationship.NoRelationship
    End Function

    ''' <summary>
    ''' Maps Aspose to wrapper values. NoRelationship and any value without a case both become
    ''' Unspecified. Unspecified then maps back to NoRelationship, so it round-trips along with
    ''' Source, Data, Alternative, Supplement and EncryptedPayload.
    ''' </summary>
    Public Shared Function Convert(value As asposePdf.AFRelationship) As d.Pdf.AssociatedFilesRelationship
      Select Case value
        Case asposePdf.AFRelationship.Source
          Return d.Pdf.AssociatedFilesRelationship.Source
        Case asposePdf.AFRelationship.Data
          Return d.Pdf.AssociatedFilesRelationship.Data
        Case asposePdf.AFRelationship.Alternative
          Return d.Pdf.AssociatedFilesRelationship.Alternative
        Case asposePdf.AFRelationship.Supplement
          Return d.Pdf.AssociatedFilesRelationship.Supplement
        Case asposePdf.AFRelationship.NoRelationship
          Return d.Pdf.AssociatedFilesRelationship.Unspecified
        Case asposePdf.AFRelationship.EncryptedPayload
          Return d.Pdf.AssociatedFilesRelationship.EncryptedPayload
        Case Else
          Return d.Pdf.AssociatedFilesRelationship.Unspecified
      End Select
    End Function

  End Class
End Namespace

Namespace ContextSpecific
''' <summary>
''' REFCONTEXT and REFID together identify the target entry of a log row.
''' </summary>
Public Class CmisLogs
#Region "Common CMISLOGS-Table-ColumnNames"

  ''' <summary>
  ''' Name of the column that keeps the context of the target LeadKomm entry
  ''' </summary>
  Public Const csColRefContext As String = "REFCONTEXT"

  ''' <summary>
  ''' Name of the column that keeps the PKEY of the target lead komm entry
  ''' </summary>
  Public Const csColRefId As String = "REFID"

  ''' <summary>
  ''' The log row's own change token, as opposed to FOREIGNCHANGETOKEN, which keeps the token of the
  ''' CMIS object.
  ''' </summary>
  Public Const csColChangeToken As String = "CHANGETOKEN"

  ''' <summary>
  ''' Name of the column that keeps the change token of the cmis object
  ''' </summary>
  Public Const csColForeignChangeToken As String = "FOREIGNCHANGETOKEN"

  ''' <summary>
  ''' Name of the column that indicates if a syncronisation of the referenced cmis object is required or not
  ''' </summary>
  Public Const csColSyncRequired As String = "SYNCREQUIRED"

  Public Const csColLastSyncError As String = "LASTSYNCERROR"

#End Region
End Class
End Namespace

' Defines exceptions that carry a return code and a composed message. Every ResponseException
' constructor ends in one of the two protected constructors, which build the base message with
' BuildMessage from a title, the return code name and optional detail text. ImportException
' supplies its own resource title through the four-argument constructor. The ServerResponse
' constructor also keeps the server's exception info, which ToString appends. AddConnectionData
' records connection details through AddOrUpdateData.
Imports MELVANIA.Core

Public Class ContextNotFoundException
  Inherits Exception

  ''' <summary>
  ''' The context is kept only in this field; the base exception is built with its default message.
  ''' </summary>
  Private _context As String

  Public Sub New(ByVal context As String)
    _context = context
  End Sub

  Public ReadOnly Property Context As String
    Get
      Return _context
    End Get
  End Property

End Class

Public Class ResponseException
  Inherits Exception

  Private _ReturnCode As PatConstants.enumReturnCode
  Private _ServerResponseExceptionInfo As String

  ''' <remarks>
  ''' Only for backward compatibility
  ''' </remarks>
  Public Sub New(ByVal returnCode As PatConstants.enumReturnCode)
    ' With no inner exception and no detail text, the message is just the unknown-return-code
    ' title followed by the code name.
    Me.New(returnCode, Nothing)
  End Sub

  ''' <remarks>
  ''' Standard
  ''' </remarks>
  Public Sub New(ByVal returnCode As PatConstants.enumReturnCode, ByVal innerException As Exception)
    Me.New(returnCode, Nothing, innerException)
  End Sub

  Protected Sub New(ByVal returnCode As PatConstants.enumReturnCode, ByVal message As String, ByVal innerException As Exception)
    ' The default title is strReturnCodeUnknown. For example, ERRORCODE_UNSPECIFIED with message
    ' "x" gives the title, then "ERRORCODE_UNSPECIFIED", then a line break and "x".
    MyBase.New(BuildMessage(returnCode, message, My.Resources.strReturnCodeUnknown), innerException)
    _ReturnCode = returnCode
  End Sub

  ''' <summary>
  ''' Lets subclasses replace the title; ImportException uses this to put its own resource text in
  ''' front of the code.
  ''' </summary>
  Protected Sub New(ByVal returnCode As PatConstants.enumReturnCode, ByVal message As String, ByVal innerException As Exception,
                    ByVal initialMessage As String)
    MyBase.New(BuildMessage(returnCode, message, initialMessage), innerException)
    _ReturnCode = returnCode
  End Sub

  Public Sub New(ByVal ex As Exception)
    Me.New(PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED, ex)
  End Sub

  Public Sub New(ByVal response As Lib02.Communication.ServerResponse)
    Me.New(response.ServerErrorCode, response.GetErrorMessage(), Nothing)
    ' Set after the chained constructor has run, so only exceptions built from a ServerResponse
    ' carry this text and show it in ToString.
    _ServerResponseExceptionInfo =
      $"{NameOf(Lib02.Communication.ServerResponse.ServerExceptionInfo)}: {response.ServerExceptionInfo}"
  End Sub

  Public Sub New(ByVal contentStream As Lib02.Communication.IO.ContentStream)
    ' Failure is passed as the inner exception, not as message text, so the message holds only the
    ' title and the code.
    Me.New(contentStream.ErrorCode, contentStream.Failure)
  End Sub

  ''' <summary>
  ''' Setzt die Message aus dem Titel, dem ReturnCode und dem Content zusammen
  ''' </summary>
  ''' <param name="returnCode">ReturnCode des fehlgeschlagenen Vorgangs</param>
  ''' <param name="message">Allgemeiner Fehlerinhalt</param>
  ''' <param name="initialMessage">Fehler-Meldungstitel (Inhalt bei unbekanntem ReturnCode)</param>
  Friend Shared Function BuildMessage(returnCode As PatConstants.enumReturnCode,
                                      message As String,
                                      initialMessage As String) As String
    ' Nothing is put between the title and the code name, so any spacing must be in the resource
    ' text. A null or empty message adds no trailing line break.
    Return String.Format("{0}{1}{2}", initialMessage, returnCode.ToString(),
                         If(String.IsNullOrEmpty(message), String.Empty, Environment.NewLine & message))
  End Function

  Public ReadOnly Property ReturnCode As PatConstants.enumReturnCode
    Get
      Return _ReturnCode
    End Get
  End Property

  Public ReadOnly Property ServerResponseExceptionInfo As String
    Get
      Return _ServerResponseExceptionInfo
    End Get
  End Property

  Public Overrides Function ToString() As String
    Dim exceptionString = MyBase.ToString()
    ' A blank line separates the server info from the standard exception text; exceptions with no
    ' server info print unchanged.
    If Not String.IsNullOrWhiteSpace(ServerResponseExceptionInfo) Then
      exceptionString &= Environment.NewLine & Environment.NewLine & ServerResponseExceptionInfo
    End If
    Return exceptionString
  End Function

  Public Sub AddConnectionData(connectionData As IConnectionData)
    ' A null connection or a null identity is skipped without error, and ServiceAddress is still
    ' recorded when only the identity is missing.
    If connectionData IsNot Nothing Then
      AddOrUpdateData("ServiceAddress", connectionData.ServiceAddress)
      If connectionData.Identity IsNot Nothing Then
        AddOrUpdateData("User", connectionData.Identity.User)
        AddOrUpdateData("Source", connectionData.Identity.Source)
        AddOrUpdateData("CultureName", connectionData.Identity.CultureName)
      End If
    End If
  End Sub

End Class
Public Class ImportException
  Inherits ResponseException

  ''' <remarks>
  ''' Standard Konstruktor im Falle eines beliebigen Exception-Catches in der Logik
  ''' </remarks>
  Protected Sub New(ByVal returnCode As PatConstants.enumReturnCode, ByVal message As String,
                    ByVal innerException As Exception)
    ' Uses strImportException as the title instead of the unknown-return-code text.
    MyBase.New(returnCode, message, innerException, My.Resources.strImportException)
  End Sub

  ''' <remarks>
  ''' Erstellung einer Exception aus einem Error-Feedback
  ''' </remarks>
  Public Sub New(ByVal message As String)
    Me.New(PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED, message, Nothing)
  End Sub

  Public Sub New(messages As ICollection(Of String))
    ' Joins the messages one per line; an empty collection yields an empty message, so no detail
    ' line is added.
    Me.New(String.Join(Environment.NewLine, messages))
  End Sub

  Public Sub New(ByVal contentStream As Lib02.Communication.IO.ContentStream)
    ' The ContentStream and ServerResponse forms go through ResponseException's public
    ' constructors and so keep the unknown-return-code title, not the import title.
    MyBase.New(contentStream)
  End Sub

  Sub New(ByVal response As Lib02.Communication.ServerResponse)
    MyBase.New(response)
  End Sub

End Class

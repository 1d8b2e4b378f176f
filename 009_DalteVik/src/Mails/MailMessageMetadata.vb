' Exposes a mail message through the generic document metadata interface. Author maps to the
' sender, Title to the subject, Date to the message date, and any other name to a mail header.
' Writes to the date and to headers go to the Aspose document returned by
' GetInternalAsposeDocument.
Option Strict On
Option Explicit On
Option Infer Off

Imports Aspose.Email
Imports MELVANIA
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents

Namespace Mails
    Public Class MailMessageMetadata
        Inherits DocumentMetadataBase

        ''' <exclude />
        Friend ReadOnly MailMessage As MailMessage

        ''' <exclude />
        Friend Sub New(ByVal mailMessage As MailMessage)
            Me.MailMessage = ArgumentValidation.ThrowIfNull(mailMessage, NameOf(mailMessage))
        End Sub

        Public Overrides Property Author As String
            Get
                Return Me.MailMessage.From.ToString()
            End Get
            Set
                ' The incoming string is turned into an address by a CType conversion from String
                ' to MailAddress.
                Me.MailMessage.From = CType(Value, MailAddress)
            End Set
        End Property

        Public Overrides Property [Date] As Date?
            Get
                Return Me.MailMessage?.Date
            End Get
            Set
                ' Assigning Nothing is ignored, and a new date is written only when
                ' GetInternalAsposeDocument returns a document.
                If Value.HasValue Then
                    Dim doc As Aspose.Email.MailMessage = Me.MailMessage.GetInternalAsposeDocument()
                    If doc IsNot Nothing Then
                        doc.Date = Value.Value
                    End If
                End If
            End Set
        End Property

        Public Overrides Property Title As String
            Get
                Return Me.MailMessage.Subject
            End Get
            Set
                Me.MailMessage.Subject = Value
            End Set
        End Property

        ''' <summary>
        ''' Only String values are stored, each as a header called name. Any other type is dropped,
        ''' and a warning is logged only when Confirm returns a log target.
        ''' </summary>
        Public Overrides Sub Add(name As String, value As Object)
            Dim doc As Aspose.Email.MailMessage = Me.MailMessage.GetInternalAsposeDocument()
            If TypeOf value Is String Then
                doc.Headers.Add(name, Convert.ToString(value))
            Else
                Logger.GetOrCreateLogger().Confirm(LogLevel.Warning)?.Log($"Adding value of type '{value.GetType().FullName}' is not supported!")
            End If
        End Sub

        ''' <summary>
        ''' Names are first matched case-insensitively against the three property names, so
        ''' Get("title") returns the subject. Any other name, such as "X-Priority", is looked up in
        ''' the headers, and Nothing is returned when there is no Aspose document.
        ''' </summary>
        Public Overrides Function [Get](name As String) As Object
            If String.Equals(name, NameOf(Title), StringComparison.OrdinalIgnoreCase) Then
                Return Me.Title
            End If
            If String.Equals(name, NameOf([Date]), StringComparison.OrdinalIgnoreCase) Then
                Return Me.Date
            End If
            If String.Equals(name, NameOf(Author), StringComparison.OrdinalIgnoreCase) Then
                Return Me.Author
            End If
            Dim doc As Aspose.Email.MailMessage = Me.MailMessage.GetInternalAsposeDocument()
            Return doc?.Headers(name)
        End Function
    End Class
End Namespace

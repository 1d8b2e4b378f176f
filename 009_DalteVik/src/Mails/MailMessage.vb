Imports MELVANIA.Documents
Imports MELVANIA.Documents.Mails
Imports DalteVik.Mails.Loading

Namespace Mails
	''' <summary>
	''' A mail (EML, EMLX, MSG, MHT) loaded through Aspose.Email. Addresses, attachments and linked
	''' resources are wrappers that read and write the loaded message directly.
	''' </summary>
	Public Class MailMessage
		Inherits DocumentBase(Of Aspose.Email.MailMessage, Aspose.Email.LoadOptions, LoadOptions)
		Implements IMailMessage

		Shared Sub New()
			License.SetLicense(License.LicenseType.Email)
		End Sub

		Public Sub New()
			MyBase.New()
			SetDocument(New Aspose.Email.MailMessage())
		End Sub

		Public Sub New(path As String)
			MyBase.New()
			Load(path)
		End Sub

		Public Sub New(path As String, format As LoadFormat)
			MyBase.New()
			Load(path, New LoadOptions(format))
		End Sub

		Public Sub New(stream As System.IO.Stream, format As LoadFormat)
			MyBase.New()
			Load(stream, New LoadOptions(format))
		End Sub

		Public Sub New(stream As System.IO.Stream, mimeType As String)
			MyBase.New()
			Load(stream, mimeType)
		End Sub

		''' <summary>The MAPI copy of a loaded MSG (for the display names of its attachments).</summary>
		Friend Property MapiDocument As Aspose.Email.Mapi.MapiMessage

		Private _LoadFormat As LoadFormat = LoadFormat.EML
		Private _From As MailAddress
		Private _To As MailAddressCollection
		Private _CC As MailAddressCollection
		Private _BCC As MailAddressCollection
		Private _ReplyTo As MailAddressCollection
		Private _Attachments As AttachmentCollection
		Private _FileName As String

		''' <summary>The format the mail was loaded from; a new mail is EML.</summary>
		Public ReadOnly Property LoadFormat As LoadFormat
			Get
				Return _LoadFormat
			End Get
		End Property

		Protected Overrides Function CreateDocumentLoader() As MELVANIA.Documents.Loading.IDocumentLoader(Of Aspose.Email.LoadOptions, Aspose.Email.MailMessage)
			Return New MailMessageDocumentLoader(Me)
		End Function

		Protected Overrides Sub PreLoad(loadOptions As MELVANIA.Documents.Loading.ILoadOptions)
			MyBase.PreLoad(loadOptions)
			Dim options = TryCast(loadOptions, LoadOptions)
			_LoadFormat = If(options Is Nothing, LoadFormat.EML, options.LoadFormat)
		End Sub

		''' <summary>A new message rebuilds the address and attachment wrappers around it.</summary>
		Protected Overrides Sub SetDocument(document As Aspose.Email.MailMessage)
			MyBase.SetDocument(document)
			If document Is Nothing Then
				_From = Nothing
				_To = Nothing
				_CC = Nothing
				_BCC = Nothing
				_ReplyTo = Nothing
				_Attachments = Nothing
				SetAttachments(Nothing)
				Return
			End If
			_To = New MailAddressCollection(document.To)
			_CC = New MailAddressCollection(document.CC)
			_BCC = New MailAddressCollection(document.Bcc)
			_ReplyTo = New MailAddressCollection(document.ReplyToList)
			_From = If(document.From Is Nothing, Nothing, New MailAddress(document.From))
			_Attachments = New AttachmentCollection(document, MapiDocument)
			SetAttachments(_Attachments)
			SetMetadata(New MailMessageMetadata(Me))
			SetTextExtractionHandler(New TextExtractionHandler(Me))
		End Sub

		Protected Overrides Function VerifyLoadOptions(loadOptions As MELVANIA.Documents.Loading.ILoadOptions) As MELVANIA.Documents.Loading.ILoadOptions
			Dim result = MyBase.VerifyLoadOptions(loadOptions)
			If result Is Nothing Then
				result = New LoadOptions(loadOptions)
			End If
			Return result
		End Function

		Protected Overrides Function CreateLoadOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Loading.ILoadOptions
			Return New LoadOptions(mimeType)
		End Function

		Protected Overrides Function CreateLoadOptionsByPath(path As String) As MELVANIA.Documents.Loading.ILoadOptions
			Return New LoadOptions(LoadFormatConverter.ConvertFromPath(path))
		End Function


		Public Overrides Sub Load(path As String, loadOptions As MELVANIA.Documents.Loading.ILoadOptions)
			MyBase.Load(path, loadOptions)
			_FileName = System.IO.Path.GetFileNameWithoutExtension(path)
		End Sub

		Public Overrides Async Function LoadAsync(path As String, loadOptions As MELVANIA.Documents.Loading.ILoadOptions, cancellationToken As Global.System.Threading.CancellationToken) As Task
			Await MyBase.LoadAsync(path, loadOptions, cancellationToken)
			_FileName = System.IO.Path.GetFileNameWithoutExtension(path)
		End Function

		Public Overrides Sub Load(stream As System.IO.Stream, loadOptions As MELVANIA.Documents.Loading.ILoadOptions)
			MyBase.Load(stream, loadOptions)
			_FileName = Nothing
		End Sub

		Public Overrides Async Function LoadAsync(stream As System.IO.Stream, loadOptions As MELVANIA.Documents.Loading.ILoadOptions, cancellationToken As Global.System.Threading.CancellationToken) As Task
			Await MyBase.LoadAsync(stream, loadOptions, cancellationToken)
			_FileName = Nothing
		End Function

		''' <summary>
		''' Prints the header lines and the text body on the default printer, one page after the other.
		''' </summary>
		Public Sub Print()
			Dim lines As New List(Of String) From {
				$"From: {From?.Address}",
				$"To: {String.Join("; ", CType([To], IEnumerable(Of MailAddress)).Select(Function(x) x.Address))}",
				$"Subject: {Subject}",
				$"Date: {[Date]}",
				String.Empty}
			lines.AddRange(If(TextBody, String.Empty).Replace(vbCrLf, vbLf).Split(ChrW(10)))
			Dim index = 0
			Using document As New System.Drawing.Printing.PrintDocument()
				document.DocumentName = If(Subject, String.Empty)
				AddHandler document.PrintPage,
					Sub(sender, e)
						Using font As New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
							Dim y As Single = e.MarginBounds.Top
							While index < lines.Count AndAlso y + font.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
								e.Graphics.DrawString(lines(index), font, System.Drawing.Brushes.Black, e.MarginBounds.Left, y)
								y += font.GetHeight(e.Graphics)
								index += 1
							End While
						End Using
						e.HasMorePages = index < lines.Count
					End Sub
				document.Print()
			End Using
		End Sub

#Region "Message"
		Public Property From As MailAddress
			Get
				Return _From
			End Get
			Set(value As MailAddress)
				_From = value
				Me.Document.From = value?.AsposeMailAddress
			End Set
		End Property

		Public ReadOnly Property [To] As MailAddressCollection
			Get
				Return _To
			End Get
		End Property

		Public ReadOnly Property CC As MailAddressCollection
			Get
				Return _CC
			End Get
		End Property

		Public ReadOnly Property BCC As MailAddressCollection
			Get
				Return _BCC
			End Get
		End Property

		Public ReadOnly Property ReplyTo As MailAddressCollection
			Get
				Return _ReplyTo
			End Get
		End Property

		''' <summary>The reply-to addresses (the same collection as ReplyTo).</summary>
		Public ReadOnly Property ReplyToList As MailAddressCollection
			Get
				Return _ReplyTo
			End Get
		End Property

		''' <summary>The name (without extension) of the file the mail was loaded from; Nothing for a stream or a new mail.</summary>
		Public ReadOnly Property FileName As String
			Get
				Return _FileName
			End Get
		End Property

		Public Property Subject As String
			Get
				Return Me.Document.Subject
			End Get
			Set(value As String)
				Me.Document.Subject = value
			End Set
		End Property

		Public Property TextBody As String
			Get
				Return Me.Document.TextBody
			End Get
			Set(value As String)
				Me.Document.TextBody = value
			End Set
		End Property

		Public Property HtmlBody As String
			Get
				Return Me.Document.HtmlBody
			End Get
			Set(value As String)
				Me.Document.HtmlBody = value
			End Set
		End Property

		Public ReadOnly Property BodyType As Aspose.Email.BodyType
			Get
				Return Me.Document.BodyType
			End Get
		End Property

		Public Property IsDraft As Boolean
			Get
				Return Me.Document.IsDraft
			End Get
			Set(value As Boolean)
				Me.Document.IsDraft = value
			End Set
		End Property

		Public ReadOnly Property [Date] As Date
			Get
				Return Me.Document.Date
			End Get
		End Property

		Public Property SubjectEncoding As System.Text.Encoding
			Get
				Return Me.Document.SubjectEncoding
			End Get
			Set(value As System.Text.Encoding)
				Me.Document.SubjectEncoding = value
			End Set
		End Property

		Public Property BodyEncoding As System.Text.Encoding
			Get
				Return Me.Document.BodyEncoding
			End Get
			Set(value As System.Text.Encoding)
				Me.Document.BodyEncoding = value
			End Set
		End Property

		Public Property PreferredTextEncoding As System.Text.Encoding
			Get
				Return Me.Document.PreferredTextEncoding
			End Get
			Set(value As System.Text.Encoding)
				Me.Document.PreferredTextEncoding = value
			End Set
		End Property

		Public Shadows ReadOnly Property Attachments As AttachmentCollection
			Get
				Return _Attachments
			End Get
		End Property

		''' <summary>The resources (e.g. pictures) that the HTML body links by content id.</summary>
		Public ReadOnly Property LinkedResources As LinkedResourceCollection
			Get
				Return LinkedResourceCollection.Create(Me.Document, "text/html")
			End Get
		End Property

		Public ReadOnly Property Headers As HeaderCollection
			Get
				Return New HeaderCollection(Me)
			End Get
		End Property
#End Region

#Region "IMailMessage"
		Private Property IMailMessage_From As IMailAddress Implements IMailMessage.From
			Get
				Return From
			End Get
			Set(value As IMailAddress)
				From = If(value Is Nothing, Nothing, New MailAddress(value))
			End Set
		End Property

		Private ReadOnly Property IMailMessage_To As IList(Of IMailAddress) Implements IMailMessage.To
			Get
				Return [To]
			End Get
		End Property

		Private ReadOnly Property IMailMessage_CC As IList(Of IMailAddress) Implements IMailMessage.CC
			Get
				Return CC
			End Get
		End Property

		Private ReadOnly Property IMailMessage_BCC As IList(Of IMailAddress) Implements IMailMessage.BCC
			Get
				Return BCC
			End Get
		End Property

		Private ReadOnly Property IMailMessage_ReplyTo As IList(Of IMailAddress) Implements IMailMessage.ReplyTo
			Get
				Return ReplyTo
			End Get
		End Property
#End Region

#Region "Save"
		''' <summary>
		''' Mail formats are written by Aspose.Email; the PDF save options give Words options: the
		''' mail is then written as MHTML and rendered through Aspose.Words.
		''' </summary>
		Public Overrides Sub Save(path As String, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
						Sub(x)
							Using fs As New System.IO.FileStream(path, System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite)
								SaveCore(fs, x.ConvertSaveOptions())
							End Using
							x.PostSave(path)
						End Sub)
		End Sub

		Public Overrides Sub Save(out As System.IO.Stream, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
						Sub(x)
							SaveCore(out, x.ConvertSaveOptions())
							x.PostSave(out)
						End Sub)
		End Sub

		Private Sub SaveCore(out As System.IO.Stream, options As Object)
			Dim wordsOptions = TryCast(options, Aspose.Words.Saving.SaveOptions)
			If wordsOptions Is Nothing Then
				Me.Document.Save(out, CType(options, Aspose.Email.SaveOptions))
			Else
				Using mhtml As New System.IO.MemoryStream()
					Me.Document.Save(mhtml, Aspose.Email.SaveOptions.DefaultMhtml)
					mhtml.Position = 0
					Dim words As New Aspose.Words.Document(mhtml)
					words.Save(out, wordsOptions)
				End Using
			End If
		End Sub

		''' <summary>
		''' Without a save format the mail is saved in the format it was loaded from; options of
		''' another kind are converted to mail save options.
		''' </summary>
		Protected Overrides Function VerifySaveOptions(saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As MELVANIA.Documents.Saving.ISaveOptions
			Dim result = MyBase.VerifySaveOptions(saveOptions)
			If Not TypeOf result Is Saving.SaveOptions Then
				If result Is Nothing OrElse result.SaveFormat = 0 Then
					result = New Saving.OriginalSaveOptions(Me)
				Else
					result = Saving.SaveOptionsConverter.ToMailsSaveOptions(result)
				End If
			End If
			Return result
		End Function

		Protected Overrides Function CreateSaveOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
			If String.IsNullOrEmpty(mimeType) Then
				Return New Saving.OriginalSaveOptions(Me)
			End If
			Return If(MyBase.CreateSaveOptionsByMimeType(mimeType),
					  Saving.SaveOptionsFactory.CreateByMimeType(Me, mimeType))
		End Function
#End Region
	End Class
End Namespace

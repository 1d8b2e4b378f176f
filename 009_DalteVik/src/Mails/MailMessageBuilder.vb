' Loads a mail file, rejects RTF bodies, and passes the message's text through the inherited
' InvestigateContent and ProcessHtmlDocument methods: recipient display names, the subject, then
' either the HTML or the plain-text body. Results are written back into the message held by the
' shared AtInstructor, whose MailMessage property is replaced on every successful Execute. The
' subject and preferred text encodings are set to UTF-8 along the way.
Option Strict On
Option Explicit On
Option Infer Off

Imports Aspose.Email
Imports DalteVik.Web
Imports MELVANIA.Documents.Mails

Namespace Mails
    Public Class MailMessageBuilder
        Inherits AtlantaDocumentBuilder

        Public Sub New(ByVal atInstructor As IAtInstructor)
            MyBase.New(atInstructor)
        End Sub

        Public Overrides Sub Execute(ByVal path As String)
            Dim detector As New BodyTypeDetector()

            ' The body type is detected from the file before loading, so an RTF message fails with
            ' RTFFormatNotSupportedException and AtInstructor.MailMessage is left unchanged.
            If (detector.DetectBodyType(path) Is MELVANIA.Documents.Mails.BodyType.Rtf) Then
                Throw New RTFFormatNotSupportedException(My.Resources.MailsMessages.RtfFormatNotSupported)
            End If

            MyBase.AtInstructor.MailMessage = New MailMessage(path)

            TypeForParentNode = GetType(Aspose.Html.HTMLParagraphElement)
            InvestigateMailAddressCollection(MyBase.AtInstructor.MailMessage.[To])
            InvestigateMailAddressCollection(MyBase.AtInstructor.MailMessage.CC)
            InvestigateMailAddressCollection(MyBase.AtInstructor.MailMessage.BCC)
            MyBase.AtInstructor.MailMessage.SubjectEncoding = System.Text.Encoding.UTF8
            MyBase.AtInstructor.MailMessage.Subject = MyBase.InvestigateContent(MyBase.AtInstructor.MailMessage.Subject, True, Space(1), JumpType.NoJump).ResultText
            MyBase.AtInstructor.MailMessage.PreferredTextEncoding = System.Text.Encoding.UTF8

            ' Any body type other than PlainText is treated as HTML. HtmlBody is parsed into an
            ' Aspose.Html document with "." as the base URI, processed in place, and the
            ' serialized root element replaces the old HTML.
            If MyBase.AtInstructor.MailMessage.BodyType <> Aspose.Email.BodyType.PlainText Then
                Dim htmlDocument As New Aspose.Html.HTMLDocument(MyBase.AtInstructor.MailMessage.HtmlBody, ".")
                MyBase.ProcessHtmlDocument(htmlDocument)
                MyBase.AtInstructor.MailMessage.HtmlBody = htmlDocument.DocumentElement.OuterHTML
            Else
                ' Plain text goes through InvestigateContent with Nothing as the separator
                ' argument, while the subject and display names pass a single space.
                MyBase.AtInstructor.MailMessage.TextBody = MyBase.InvestigateContent(MyBase.AtInstructor.MailMessage.TextBody, True, Nothing, JumpType.NoJump).ResultText
            End If
        End Sub

        ''' <summary>
        ''' Rewrites the display names of one recipient collection in place, then drops entries that
        ''' are left with neither an address nor a display name.
        ''' </summary>
        Private Sub InvestigateMailAddressCollection(ByVal collection As MailAddressCollection)
            For Each address As IMailAddress In collection
                Dim translatedText As String = MyBase.InvestigateContent(address.DisplayName, False, Space(1), JumpType.NoJump).ResultText

                If Not translatedText.Equals(address.DisplayName) Then
                    If String.IsNullOrEmpty(address.Address) OrElse address.DisplayName.Equals(address.Address) Then
                        Try
                            address.Address = translatedText
                            address.DisplayName = String.Empty
                        Catch ex As FormatException
                            address.DisplayName = String.Empty
                        End Try
                    Else
                        address.DisplayName = translatedText
                    End If
                End If
            Next

            ' The loop walks backwards so that removing an entry does not shift indexes still to
            ' be visited. An entry with an empty address whose result was rejected ends up blank
            ' here and is removed.
            For count As Integer = collection.Count - 1 To 0 Step -1
                Dim mailAddress As IMailAddress = collection(count)

                If String.IsNullOrWhiteSpace(mailAddress.Address) AndAlso String.IsNullOrWhiteSpace(mailAddress.DisplayName) Then
                    collection.Remove(CType(mailAddress, MailAddress))
                End If
            Next
        End Sub

    End Class
End Namespace

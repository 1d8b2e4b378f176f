Imports AHlp = DalteVik
Imports PO6 = PO6DoVeHash

Namespace AsposeHlp
    ''' <summary>
    ''' Shared helpers that build a duplicate-detection hash for a mail message. Instances hold no
    ''' resources, and Dispose only records that it ran.
    ''' </summary>
    Public Class Mail
        Implements IDisposable

        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
            End If
            disposedValue = True
        End Sub

        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' The message is always disposed before returning, through Using.
        ''' </summary>
        Public Shared Function GetMD5DoVeHash(path As String) As PO6.DoVeHash

            ' 2024.09.26 the using is really necessary. Don't ever use the MailMessage class without dispose.
            ' consequences were shown in statistics issue

            Using mailItem As New AHlp.Mails.MailMessage(path)
                ' Assigning to the function name keeps the value, so it is still returned after
                ' End Using has disposed the message.
                GetMD5DoVeHash = GetMD5DoVeHash(mailItem)
            End Using

        End Function

#Disable Warning BC42105 ' Funktion gibt nicht auf allen Codepfaden einen Wert zurück.
#Disable Warning BC42105 ' Funktion gibt nicht auf allen Codepfaden einen Wert zurück.
        ''' <summary>
        ''' Kept for existing callers, and it hashes exactly as the other overloads do.
        ''' </summary>
        <Obsolete("23.10.2017 xyz: GetMD5DoVeHash(stream, mimeType) verwenden")>
        Public Shared Function GetMD5DoVeHash(path As String, format As AHlp.Mails.LoadFormat) As PO6.DoVeHash

            ' 2024.09.26 the using is really necessary. Don't ever use the MailMessage class without dispose.
            ' consequences were shown in statistics issue

            Using mailItem As New AHlp.Mails.MailMessage(path, format)
                GetMD5DoVeHash = GetMD5DoVeHash(mailItem)
            End Using

        End Function

        <Obsolete("23.10.2017 xyz: GetMD5DoVeHash(stream, mimeType) verwenden")>
        Public Shared Function GetMD5DoVeHash(stream As Global.System.IO.Stream, format As AHlp.Mails.LoadFormat) As PO6.DoVeHash

            Using mailItem As New AHlp.Mails.MailMessage(stream, format)
                GetMD5DoVeHash = GetMD5DoVeHash(mailItem)
            End Using

        End Function

        Public Shared Function GetMD5DoVeHash(stream As Global.System.IO.Stream, mimeType As String) As PO6.DoVeHash

            Using mailItem As New AHlp.Mails.MailMessage(stream, mimeType)
                GetMD5DoVeHash = GetMD5DoVeHash(mailItem)
            End Using

        End Function
#Enable Warning BC42105 ' Funktion gibt nicht auf allen Codepfaden einen Wert zurück.
#Enable Warning BC42105 ' Funktion gibt nicht auf allen Codepfaden einen Wert zurück.
        ''' <summary>
        ''' A null message yields an empty hash with no file name and no hash value. Otherwise the
        ''' hash covers sender, reply-to addresses, subject, date and body, in that order, and then
        ''' the attachments. The async overload writes the same sequence, so changing the order in
        ''' only one of them makes the two return different hashes for the same message.
        ''' </summary>
        Public Shared Function GetMD5DoVeHash(mailItem As AHlp.Mails.MailMessage) As PO6.DoVeHash

            Dim hash As New PO6.DoVeHash

            If mailItem IsNot Nothing Then

                hash.FileNameBase = mailItem.FileName
                ' The extension is the LoadFormat enum name with a leading dot, and Unknown gives
                ' no extension.
                hash.FileNameExt = If(mailItem.LoadFormat = AHlp.Mails.LoadFormat.Unknown, String.Empty, "." & mailItem.LoadFormat.ToString())

                Using mem As New IO.MemoryStream()
                    Using sw As New MELVANIA.IO.StreamWriter(mem)
                        ' A null sender or a null reply-to entry is skipped; no placeholder is
                        ' written for it.
                        If mailItem.From IsNot Nothing Then
                            sw.Write(mailItem.From.Address)
                        End If
#Disable Warning BC42016 ' Konvertierung von "String" in "Object". Option "Strict" unterstützt keine impliziten Konvertierungen.
                        If mailItem.ReplyToList IsNot Nothing Then
#Enable Warning BC42016 ' Konvertierung von "String" in "Object". Option "Strict" unterstützt keine impliziten Konvertierungen.
                            For Each mailAddr In mailItem.ReplyToList
                                If mailAddr IsNot Nothing Then
                                    sw.Write(mailAddr.Address)
                                End If
                            Next
                        End If
                        sw.Write(mailItem.Subject)
                        ' Minute precision, a 12-digit string starting with the year. Two copies
                        ' that differ only in seconds hash alike.
                        sw.Write(mailItem.Date.ToString("yyyyMMddHHmm"))
                        sw.Write(Manipulation.Common.Linearize(mailItem.TextBody))
                        ' Flush before hashing, or buffered text has not yet reached mem and the
                        ' hash covers only part of the content.
                        sw.Flush()
#Disable Warning BC42016 ' Konvertierung von "Byte()" in "String". Option "Strict" unterstützt keine impliziten Konvertierungen.
                        hash.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(mem)
#Enable Warning BC42016 ' Konvertierung von "Byte()" in "String". Option "Strict" unterstützt keine impliziten Konvertierungen.
                    End Using
                End Using

                ' Attachments are added after the text hash, once the writer and the memory stream
                ' are closed.
                Cryptography.AppendDoVeHash(hash, mailItem.Attachments)
            End If

            Return hash

        End Function

        ''' <summary>
        ''' Async counterpart of the synchronous overload. It must write the same fields in the same
        ''' order, or the two will not agree on one message.
        ''' </summary>
        Public Shared Async Function GetMD5DoVeHashAsync(mailItem As AHlp.Mails.MailMessage, ct As Global.System.Threading.CancellationToken) As Task(Of PO6.DoVeHash)

            Dim hash As New PO6.DoVeHash

            If mailItem IsNot Nothing Then

                hash.FileNameBase = mailItem.FileName
                hash.FileNameExt = If(mailItem.LoadFormat = AHlp.Mails.LoadFormat.Unknown, String.Empty, "." & mailItem.LoadFormat.ToString())

                Using mem As New IO.MemoryStream()
                    Using sw As New MELVANIA.IO.StreamWriter(mem)
                        If mailItem.From IsNot Nothing Then
                            Await sw.WriteAsync(mailItem.From.Address, ct)
                        End If
#Disable Warning BC42016 ' Konvertierung von "String" in "Object". Option "Strict" unterstützt keine impliziten Konvertierungen.
                        If mailItem.ReplyToList IsNot Nothing Then
#Enable Warning BC42016 ' Konvertierung von "String" in "Object". Option "Strict" unterstützt keine impliziten Konvertierungen.
                            For Each mailAddr In mailItem.ReplyToList
                                If mailAddr IsNot Nothing Then
                                    Await sw.WriteAsync($"{mailAddr.Address}", ct)
                                End If
                            Next
                        End If
                        Await sw.WriteAsync(mailItem.Subject, ct)
                        Await sw.WriteAsync(mailItem.Date.ToString("yyyyMMddHHmm"), ct)
                        Await sw.WriteAsync(Manipulation.Common.Linearize(mailItem.TextBody), ct)
                        Await sw.FlushAsync()
#Disable Warning BC42016 ' Konvertierung von "Byte()" in "String". Option "Strict" unterstützt keine impliziten Konvertierungen.
                        hash.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(mem)
#Enable Warning BC42016 ' Konvertierung von "Byte()" in "String". Option "Strict" unterstützt keine impliziten Konvertierungen.
                    End Using
                End Using

                Await Cryptography.AppendDoVeHashAsync(hash, mailItem.Attachments, ct)
            End If

            Return hash

        End Function

        ''' <summary>
        ''' Loads into an empty message and then hashes it. Using disposes the message only after
        ''' the awaited hash has completed.
        ''' </summary>
        Public Shared Async Function GetMD5DoVeHashAsync(path As String, mimeType As String, ct As Global.System.Threading.CancellationToken) As Task(Of PO6.DoVeHash)

            Using mailItem As New AHlp.Mails.MailMessage()
                Await mailItem.LoadAsync(path, mimeType, ct)
                Return Await GetMD5DoVeHashAsync(mailItem, ct)
            End Using

        End Function

        Public Shared Async Function GetMD5DoVeHashAsync(stream As Global.System.IO.Stream, mimeType As String, ct As Global.System.Threading.CancellationToken) As Task(Of PO6.DoVeHash)

            Using mailItem As New AHlp.Mails.MailMessage()
                Await mailItem.LoadAsync(stream, mimeType, ct)
                Return Await GetMD5DoVeHashAsync(mailItem, ct)
            End Using

        End Function

    End Class

End Namespace

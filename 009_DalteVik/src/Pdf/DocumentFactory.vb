Imports System
Imports System.IO
Imports Aspose.Pdf
Imports Aspose.Pdf.Text
Imports MELVANIA.Core
Imports MELVANIA.Core.Base
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Mapping
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Base
Imports MELVANIA.Security
Imports DalteVik.Exceptions

Namespace Pdf

    ''' <summary>
    ''' Static entry points for loading Aspose PDF documents from a path, stream or IFile, and for
    ''' creating single-page text PDFs.
    ''' </summary>
    Public Class DocumentFactory

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Uses default options, so the file is opened without a password.
        ''' </summary>
        Friend Shared Function Load(ByVal path As String) As Aspose.Pdf.Document
            Return Load(path, LoadOptions.Default)
        End Function

        Friend Shared Function Load(ByVal path As String, ByVal loadOptions As LoadOptions) As Aspose.Pdf.Document
            Try
                Dim fi As New FileInfo(path)
                ' An empty file gives a new blank document instead of a parse error. A missing
                ' file makes FileInfo.Length throw FileNotFoundException, which the first Catch
                ' rethrows unchanged.
                If fi.Length = 0 Then
                    Return New Aspose.Pdf.Document
                End If

                ' A null password opens the file without decryption. Otherwise the SecureString is
                ' turned into a plain string because the Aspose constructor takes a string.
                If loadOptions.Password Is Nothing Then
                    Return New Aspose.Pdf.Document(path)
                Else
                    Return New Aspose.Pdf.Document(path, SecureString.ConvertToString(loadOptions.Password))
                End If


            Catch ex As SystemException
                ' Catch clauses are tried in order, so anything deriving from SystemException is
                ' rethrown as is and never wrapped as AsposeException.
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Aspose.Pdf.InvalidPasswordException
                ' A wrong password reaches callers as IncorrectPasswordException, with the Aspose
                ' exception inside.
                Throw New IncorrectPasswordException(ex)
            Catch ex As Exception
                ' Any exception type not caught above is wrapped as AsposeException.
                Throw New AsposeException(ex)
            End Try
        End Function

        '''<summary>Loads a pdf file.</summary>
        '''<param name="stream">Stream</param>
        Friend Shared Function Load(ByVal stream As Stream) As Aspose.Pdf.Document
            Return Load(stream, LoadOptions.Default)
        End Function

        '''<summary>Loads a pdf file.</summary>
        '''<param name="stream">Stream</param>
        '''<param name="loadOptions">any ConvertableLoadOptions(Of Pdf.LoadOptions) implementation like pdf or doc.</param>
        Friend Shared Function Load(ByVal stream As Stream, ByVal loadOptions As LoadOptions) As Aspose.Pdf.Document
            Try
                MELVANIA.IO.Stream.ResetPosition(stream)
                ' A zero-length stream gives a blank document, the same as an empty file in the
                ' path overload.
                If stream.Length = 0 Then
                    Return New Aspose.Pdf.Document
                End If

                If loadOptions.Password Is Nothing Then
                    Return New Aspose.Pdf.Document(stream)
                Else
                    Return New Aspose.Pdf.Document(stream, SecureString.ConvertToString(loadOptions.Password))
                End If
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Aspose.Pdf.InvalidPasswordException
                Throw New IncorrectPasswordException(ex)
            Catch ex As Exception
                Throw New AsposeException(ex)
            End Try
        End Function

        '''<summary>Loads a pdf file.</summary>
        '''<param name="file">File</param>
        Friend Shared Function Load([file] As MELVANIA.IO.IFile) As Aspose.Pdf.Document
            Return Load([file], LoadOptions.Default)
        End Function

        '''<summary>Loads a pdf file.</summary>
        '''<param name="file">File</param>
        '''<param name="loadOptions">any ConvertableLoadOptions(Of Pdf.LoadOptions) implementation like pdf or doc.</param>
        Friend Shared Function Load([file] As MELVANIA.IO.IFile, ByVal loadOptions As LoadOptions) As Aspose.Pdf.Document
            ' Stream wins when both Stream and Path are set. A whitespace-only Path counts as
            ' absent.
            If [file].Stream IsNot Nothing Then
                Return Load([file].Stream, loadOptions)

            ElseIf Not String.IsNullOrWhiteSpace([file].Path) Then
                Return Load([file].Path, loadOptions)
            Else
                Throw New InvalidOperationException($"{NameOf([file])} has invalid Stream and Path!")
            End If

        End Function


        ''' <summary>
        ''' Builds one page holding the whole content as a single justified Courier paragraph.
        ''' </summary>
        Public Shared Function CreateTextDocument(ByVal content As String) As Document
            Return Invoker.Invoke(Of Document)(Function() CreateTextDocumentCore(content))
        End Function



        Public Shared Sub CreateTextDocument(ByVal content As String, ByVal [out] As Stream)
            Invoker.Invoke(Sub() CreateTextDocumentCore(content, [out]))
        End Sub

        ''' <summary>
        ''' Creates a new document with specified textual content.
        ''' </summary>
        ''' <param name="content">The document content.</param>
        ''' <param name="path">The path to store document.</param>        
        Public Shared Sub CreateTextDocument(ByVal content As String, ByVal path As String)
            Invoker.Invoke(Sub() CreateTextDocumentCore(content, path))
        End Sub

        ''' <summary>
        ''' The caller owns the returned wrapper and must dispose it, as the two overloads below do.
        ''' </summary>
        Friend Shared Function CreateTextDocumentCore(ByVal content As String) As Document
            Dim pdfDocument As Aspose.Pdf.Document = New Aspose.Pdf.Document()
            Dim textFragment As TextFragment = New TextFragment(content)
            textFragment.HorizontalAlignment = Aspose.Pdf.HorizontalAlignment.Justify
            textFragment.TextState.Font = FontRepository.FindFont("Courier")
            ' Create text paragraph
            pdfDocument.Pages.Add.Paragraphs.Add(textFragment)

            Return DocumentBase.Owning(New Document(pdfDocument))
        End Function

        Friend Shared Sub CreateTextDocumentCore(ByVal content As String, ByVal [out] As Stream)

            ' Using disposes the wrapper after saving, also when Save throws.
            Using doc As Document = CreateTextDocumentCore(content)
                doc.Save([out])
            End Using
        End Sub

        Friend Shared Sub CreateTextDocumentCore(ByVal content As String, ByVal path As String)

            Using doc As Document = CreateTextDocumentCore(content)
                doc.Save(path)
            End Using
        End Sub
    End Class
End Namespace

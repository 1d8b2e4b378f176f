Imports System.Collections.Generic
Imports System.IO
Imports System.Net.Mail
Imports MELVANIA.Collections
Imports MELVANIA.Collections.ICollectionExtensions
Imports MELVANIA.Core.Collections
Imports MELVANIA.IO

Namespace Mails.ILinkedResourceEnumerableExtensions

    ''' <summary>
    ''' Searches a sequence of linked resources for the first one whose stream holds exactly the
    ''' same bytes as a given stream. Each resource is first screened by stream length, and only
    ''' resources with equal lengths have their full contents compared. Both sides are read as
    ''' MemoryStreams; other stream types are copied into temporary MemoryStreams, which are tracked
    ''' in a shared DisposableCollection.
    ''' </summary>
    Public Module ILinkedResourceEnumerableExtensions

        <System.Runtime.CompilerServices.Extension()>
        Public Function GetLinkedResource(linkedResources As IEnumerable(Of ILinkedResource), stream As System.IO.Stream) As ILinkedResource
            Dim disposables As New DisposableCollection(Of System.IO.Stream)

            For Each linkedResource In linkedResources
                ' Equal length is a cheap pre-filter: for example, a 10-byte resource against a
                ' 12-byte stream is skipped without any copying. Stream.Length throws
                ' NotSupportedException on streams that cannot seek.
                If linkedResource.Stream.Length = stream.Length Then
                    Dim linkedResourceStream As System.IO.MemoryStream = TryCast(linkedResource?.Stream, System.IO.MemoryStream)
                    Dim memoryStream As System.IO.MemoryStream = TryCast(stream, System.IO.MemoryStream)

                    Try
                        ' Streams that are not MemoryStreams are copied into temporary
                        ' MemoryStreams so ToArray can be used. The copies are disposed in
                        ' Finally.
                        If linkedResourceStream Is Nothing Then
                            linkedResourceStream = DirectCast(disposables.AddAndReturn(Of System.IO.Stream)(New System.IO.MemoryStream), System.IO.MemoryStream)
                            MELVANIA.IO.Stream.Copy(linkedResource.Stream, linkedResourceStream)
                        End If

                        If memoryStream Is Nothing Then
                            memoryStream = DirectCast(disposables.AddAndReturn(Of System.IO.Stream)(New System.IO.MemoryStream), System.IO.MemoryStream)
                            MELVANIA.IO.Stream.Copy(stream, memoryStream)
                        End If

                        ' ToArray returns the whole buffer regardless of Position, so the current
                        ' position of a MemoryStream does not affect the comparison.
                        Dim bytes = memoryStream.ToArray
                        Dim linkedResourceBytes = linkedResourceStream.ToArray

                        ' SequenceEqual compares element by element, so when several resources
                        ' hold the same bytes, the first one in enumeration order wins.
                        If bytes.SequenceEqual(linkedResourceBytes) Then
                            Return linkedResource
                        End If
                    Finally
                        disposables?.Dispose()
                    End Try
                End If
            Next

            ' Reached when the sequence is empty or no resource matches, so callers must handle
            ' Nothing.
            Return Nothing
        End Function

    End Module

End Namespace

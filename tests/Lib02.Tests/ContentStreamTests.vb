Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports Lib02.Communication.IO
Imports PatConstants
Imports Xunit

''' <summary>
''' A content stream travels as byte arrays (Detail, Failure, ContentStreamInfo); the receiver reads
''' back only the types that the sender writes there.
''' </summary>
Public Class ContentStreamTests

    Private Shared Function Bytes(graph As Object) As Byte()
        Using ms As New MemoryStream()
            Call New BinaryFormatter().Serialize(ms, graph)
            Return ms.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub DetailInfoAndFailureComeBackButForeignTypesAreRefused()
        Dim sent As New ContentStream("", "en") With {.Detail = New ResourceInfo("F1", "PO.XDOC", "P1", "a.txt", Nothing, True, "a.txt", "INT", "A1", "2024", "text/plain")}
        sent.ExtendedProperty("k") = "v"
        Dim received As New ContentStream() With {.ProcessedDetail = sent.ProcessedDetail, .ProcessedContentStreamInfo = sent.ProcessedContentStreamInfo}
        Assert.Equal("P1", received.Detail.PKey)
        Assert.Equal("a.txt", received.Name)
        Assert.Equal("v", received.ExtendedProperty("k"))

        Dim inner As IOException = Nothing
        Try
            Throw New IOException("disk")
        Catch ex As IOException
            inner = ex
        End Try
        inner.Data("path") = "D:\a.txt"
        Dim failed As New ContentStream(New ContentStream.ContentStreamException("failed", enumReturnCode.NoConnection, inner))
        Dim failure = New ContentStream() With {.ProcessedFailure = failed.ProcessedFailure}.Failure
        Assert.Equal(enumReturnCode.NoConnection, DirectCast(failure, ContentStream.ContentStreamException).ErrorCode)
        Assert.Equal("D:\a.txt", failure.InnerException.Data("path"))

        Dim foreign As New ContentStream() With {.ProcessedDetail = Bytes(New FileInfo("a.txt")), .ProcessedFailure = Bytes(New FileInfo("a.txt"))}
        Assert.Throws(Of SerializationException)(Function() foreign.Detail)
        Assert.IsType(Of SerializationException)(foreign.Failure)
        Dim table As New DataTable("CONTENTSTREAMINFO") With {.RemotingFormat = SerializationFormat.Binary}
        table.Rows.Add()
        table.ExtendedProperties.Add("k", New Hashtable From {{"f", New FileInfo("a.txt")}})
        Assert.Null(New ContentStream() With {.ProcessedContentStreamInfo = Bytes(table)}.ExtendedProperty("k"))
    End Sub

End Class

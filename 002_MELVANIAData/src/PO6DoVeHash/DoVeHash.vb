Imports System.Data.Linq.Mapping

Namespace Global.PO6DoVeHash

    ''' <summary>
    ''' The hash of a document file (row of table DOVEHASH): the hash value, the file name split in
    ''' base and extension, the DOVE document it belongs to, and the hashes of the files it contains
    ''' (attachments, archive entries) in Items. DetectedItems holds stored hashes found equal to it.
    ''' </summary>
    <Table(Name:="DOVEHASH")>
    <Serializable>
    Public Class DoVeHash

        <Column(Name:="HASHVALUE")>
        Public Property HashValue As String

        <Column(Name:="FILENAMEBASE")>
        Public Property FileNameBase As String

        <Column(Name:="FILENAMEEXT")>
        Public Property FileNameExt As String

        <Column(Name:="DOVEPKEY")>
        Public Property DoVeId As String

        <Global.MELVANIA.Data.DataSetMerger.Ignore>
        Public Property Items As List(Of DoVeHash) = New List(Of DoVeHash)

        <Global.MELVANIA.Data.DataSetMerger.Ignore>
        Public Property DetectedItems As List(Of DoVeHash) = New List(Of DoVeHash)

        Public Overrides Function ToString() As String
            Return String.Concat(FileNameBase, FileNameExt, ": ", HashValue)
        End Function

    End Class

End Namespace

' Collects request references in a string-keyed trie whose entry indices serve as request ids, and
' a shared factory method hands the collector out only as IRequestCollector. Direct requests nest
' a target context and then a reference id under one base entry, while indirect requests nest five
' keys under a second base entry. Streaming wraps the trie's own serialization and appends firm
' and context as UTF-8 metadata; the length-prefixed overloads let a block sit inside a larger
' MemoryStream. Sealing raises an event once, and RefIdExists seals before reading stored values.
Imports ObroFen.Collections.Generic.Serialization
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Common.Generic
Imports ObroFen.Data.Specialized.Interfaces

Namespace Data.KNNN
  Public Class RequestCollectorFactory

#Region "Nested types"

    <Serializable()> Protected Class RequestCollector
      Inherits Trie(Of String, ComparerFactory(Of String), Integer)
      Implements IRequestCollector

#Region "Fields"
      Protected Const ciBaseTrieIndexIndirectFI As Integer = 0
      Protected Const ciBaseTrieIndexFI As Integer = 1
      Protected Const ciSuccess As Integer = &H80000000

      Protected _context As String
      Protected _firm As String
      Protected _sealed As Boolean
#End Region

      Private Event Sealed As EventHandler Implements IRequestCollector.Sealead

      Public Sub New(ByVal firm As String, ByVal context As String)
        MyBase.New(0, 32)
        ' Creates the two base entries that every request path nests under: AddRequest starts from
        ' ciBaseTrieIndexFI and AddRequestIndirect from ciBaseTrieIndexIndirectFI.
        IndexOfCore(-1, Nothing, ciBaseTrieIndexIndirectFI)
        IndexOfCore(-1, Nothing, ciBaseTrieIndexFI)
        _firm = firm
        _context = context
      End Sub

      Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
      End Sub

#Region "Methods"
      Public Overloads Sub StreamIn(ByVal data As Byte()) Implements IRequestCollector.StreamIn
        MyBase.StreamIn(data)
      End Sub

      Public Overloads Sub StreamIn(ByVal ms As System.IO.MemoryStream) Implements IRequestCollector.StreamIn
        ' Reads the block written by the stream overload of StreamOut, a length prefix and then
        ' that many bytes, which leaves the stream positioned after this collector's block.
        Dim ldBlockSize As Integer = Trie(Of String, ComparerFactory(Of String), Integer).ReadInteger(ms)
        Dim larrBuffer(ldBlockSize - 1) As Byte
        ms.Read(larrBuffer, 0, ldBlockSize)

        MyBase.StreamIn(larrBuffer)
      End Sub

      Protected Overrides Sub StreamInCore(ByVal ms As MemoryStream, ByVal contentType As enumContentType)
        MyBase.StreamInCore(ms, contentType)
        ' Metadata follows the base content, firm first and then context, in the same order
        ' StreamOutCore writes it; a null array maps back to Nothing.
        If (contentType And enumContentType.metadata) = enumContentType.metadata Then
          With ms
            Dim larrBuffer As Byte() = Trie(Of String, ComparerFactory(Of String), Integer).DeserializeArray(ms)
            _firm = If(larrBuffer Is Nothing, Nothing, System.Text.Encoding.UTF8.GetString(larrBuffer))
            larrBuffer = Trie(Of String, ComparerFactory(Of String), Integer).DeserializeArray(ms)
            _context = If(larrBuffer Is Nothing, Nothing, System.Text.Encoding.UTF8.GetString(larrBuffer))
          End With
        End If
      End Sub

      Private Function IRequestCollector_StreamOut(ByVal contentType As enumContentType) As Byte() Implements IRequestCollector.StreamOut
        Return MyBase.StreamOut(contentType)
      End Function

      Private Sub IRequestCollector_StreamOut(ByVal ms As System.IO.MemoryStream, ByVal contentType As enumContentType) Implements IRequestCollector.StreamOut
        Dim larrBuffer As Byte() = MyBase.StreamOut(contentType)
        ' The length goes before the bytes so StreamIn(MemoryStream) reads exactly this block; for
        ' example, a 40-byte payload takes the prefix plus 40 bytes.
        Dim ldBlockSize As Integer = larrBuffer.Length
        Trie(Of String, ComparerFactory(Of String), Integer).WriteInteger(ms, ldBlockSize)
        ms.Write(larrBuffer, 0, ldBlockSize)
      End Sub

      Protected Overrides Sub StreamOutCore(ByVal ms As System.IO.MemoryStream, ByVal contentType As enumContentType)
        MyBase.StreamOutCore(ms, contentType)
        If (contentType And enumContentType.metadata) = enumContentType.metadata Then
          With ms
            Trie(Of String, ComparerFactory(Of String), Integer).SerializeArray(ms, If(_firm Is Nothing, Nothing, System.Text.Encoding.UTF8.GetBytes(_firm)))
            Trie(Of String, ComparerFactory(Of String), Integer).SerializeArray(ms, If(_context Is Nothing, Nothing, System.Text.Encoding.UTF8.GetBytes(_context)))
          End With
        End If
      End Sub

      Public Function AddRequest(ByVal targetContext As String, ByVal refId As String) As Integer Implements IRequestCollector.AddRequest
        ' A null or empty refId returns -1 and adds nothing. Otherwise the target context entry is
        ' found or created under the FI base, then refId under it, and the refId entry's index
        ' becomes the request id.
        If Not String.IsNullOrEmpty(refId) Then
          Return IndexOfCore(IndexOfCore(ciBaseTrieIndexFI, targetContext), refId)
        Else
          Return -1
        End If
      End Function

      Public Function AddRequestIndirect(priorTargetContext As String, priorQMode As String, priorRefId As String _
        , valueIndFIGalbetoColFunc As String, refId As String _
      ) As Integer Implements IRequestCollector.AddRequestIndirect
        If Not String.IsNullOrEmpty(refId) Then
          ' The path runs context, mode, valueIndFIGalbetoColFunc, priorRefId, refId, which is not
          ' the parameter order, so callers' values land at these levels.
          Return IndexOfCore(IndexOfCore(IndexOfCore(IndexOfCore(IndexOfCore(ciBaseTrieIndexIndirectFI, priorTargetContext) _
                                  , priorQMode) _
                                  , valueIndFIGalbetoColFunc) _
                                  , priorRefId) _
                                  , refId _
                                  )
        Else
          Return -1
        End If
      End Function

      Public Function GetRefId(ByVal requestId As Integer) As String Implements IRequestCollector.GetRefId
        ' requestId is a trie entry index, so this returns the key stored at that entry.
        Return _keys(requestId)
      End Function

      Public Function GetTargetContext(ByVal requestId As Integer) As String Implements IRequestCollector.GetTargetContext
        ' The parent entry is the level above refId: the target context for ids from AddRequest,
        ' but the priorRefId level for ids from AddRequestIndirect.
        Return _keys(_entries(requestId).ParentEntryIndex)
      End Function

      Public Function RefIdExists(ByVal requestId As Integer) As Boolean Implements IRequestCollector.RefIdExists
        ' Sealing first lets handlers of the Sealed event run before any value is read; a negative
        ' stored value counts as existing.
        If Not _sealed Then
          SealCore()
        End If
        Return _values(requestId) < 0
      End Function

      Public Sub Seal() Implements IRequestCollector.Seal
        ' The guard means repeated calls raise the Sealed event only once.
        If Not _sealed Then
          SealCore()
        End If
      End Sub

      Protected Overridable Sub SealCore()
        _sealed = True
        RaiseEvent Sealed(Me, EventArgs.Empty)
      End Sub
#End Region

    End Class

#End Region

#Region "Methods"
    Public Shared Function CreateRequestCollector(ByVal firm As String, ByVal context As String) As IRequestCollector
      Return New RequestCollector(firm, context)
    End Function

#End Region

  End Class
End Namespace

''' <summary>
''' Paged OPS2 search contract: SearchBiblOPS2 takes a query and a page, hits arrive through
''' _InquiryHit and OPS2Searching reports the busy state.
''' </summary>
Public Interface IBiblImp
    Event _InquiryHit(ByVal Query As String, ByRef Data As DataSet, ByVal maxPage As Integer, ByVal maxInqueryItemIndex As Integer, ByVal e As EventArgs)
    Sub SearchBiblOPS2(ByVal query As String, ByVal Page As Integer)
    Property ops2Query() As String
    Sub CancelSearch()
    Event OPS2Searching(ByVal isSearching As Boolean, ByVal e As EventArgs)
End Interface

' Works around page breaks inserted inside table rows during find-and-replace. On the first pass,
' Replacing skips each match whose replacement is a page break and lies in a row, marking that row
' with a numbered bookmark and setting ContainsTablePageBreaks. When that flag is set,
' ReplaceBookmarkWithPageBreak then splits each marked table at its marked row and puts a
' page-break paragraph between the two parts. Range.ReplaceCore relies on this order: first pass
' with the callback, then the split, then a second pass without the callback for the skipped
' matches.
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Aspose.Words
Imports Aspose.Words.Replacing
Imports Aspose.Words.Tables

Namespace Words.Replacing
	Friend NotInheritable Class ReplacingCallback
		Implements IReplacingCallback

		Dim _documentBuilder As Aspose.Words.DocumentBuilder
		Dim _bookmarkIndex As Integer

		Friend Sub New(pattern As String)
			Me.New(New ReplacementPattern(pattern))
		End Sub
		Friend Sub New(pattern As Regex)
			Me.New(New ReplacementPattern(pattern))
		End Sub

		Private Sub New(replacementPattern As ReplacementPattern)
			Me.ReplacementPattern = replacementPattern
		End Sub

		Friend Property ReplacementPattern As ReplacementPattern

		Friend Property ContainsTablePageBreaks As Boolean

		Friend Function Replacing(args As ReplacingArgs) As ReplaceAction Implements IReplacingCallback.Replacing
			' Only a replacement that is exactly the page-break control character is affected;
			' other replacements, and page breaks outside tables, go through normally.
			If String.Equals(args.Replacement, ControlChar.PageBreak, StringComparison.OrdinalIgnoreCase) Then
				Dim tableRow = CType(args.MatchNode.GetAncestor(NodeType.Row), Row)
				If tableRow IsNot Nothing Then
					CreateBookmark(tableRow)

					If Not ContainsTablePageBreaks Then
						ContainsTablePageBreaks = True
					End If

					' The match stays unchanged so the second, callback-free pass can replace it
					' after the table has been split.
					Return ReplaceAction.Skip
				End If
			End If
			Return ReplaceAction.Replace
		End Function

		Private Sub CreateBookmark(row As Row)
			If _documentBuilder Is Nothing Then
				_documentBuilder = New Aspose.Words.DocumentBuilder(CType(row.Document, Aspose.Words.Document))
			End If

			' The counter makes each name unique within one callback: the prefix followed by 0,
			' then 1, and so on. The builder is created on the first call and reused.
			Dim bookmarkName = PageBreakBookmarkPrefix & _bookmarkIndex
			_documentBuilder.MoveTo(row.FirstCell.FirstParagraph)
			_documentBuilder.StartBookmark(bookmarkName)
			_documentBuilder.EndBookmark(bookmarkName)
			_bookmarkIndex += 1
		End Sub

		Private Const PageBreakBookmarkPrefix As String = "AsposeWorkaroundTicket10647Entry"

		Friend Sub ReplaceBookmarkWithPageBreak(document As Aspose.Words.Document)
			Invoker.Invoke(New Action(Sub()
										  Dim processedBookmarks As New Queue(Of String)
										  Dim bookmarks As IEnumerable(Of Aspose.Words.Bookmark) = document.Range.Bookmarks.Where(Function(x) x.Name.StartsWith(PageBreakBookmarkPrefix, StringComparison.Ordinal)).ToArray()
										  ' Bookmarks are taken from an array snapshot and walked
										  ' from last to first, so splits near the end happen
										  ' before earlier ones, and the row indices of earlier
										  ' bookmarks in the original table stay valid.
										  For index = bookmarks.Count() - 1 To 0 Step -1
											  Dim bookmark = bookmarks.ElementAtOrDefault(index)
											  Dim table = TryCast(bookmark.BookmarkStart.GetAncestor(NodeType.Table), Table)
											  Dim row = TryCast(bookmark.BookmarkStart.GetAncestor(NodeType.Row), Row)

											  If table IsNot Nothing Then
												  SplitTable(table, table.Rows.IndexOf(row))
											  End If
											  processedBookmarks.Enqueue(bookmark.Name)
										  Next

										  ' Names are removed only after the loop so the bookmark
										  ' collection is not changed while splits are still
										  ' running.
										  Do While processedBookmarks.Any()
											  document.Range.Bookmarks.Remove(processedBookmarks.Dequeue())
										  Loop
									  End Sub))
		End Sub

		''' <summary>
		''' For a five-row table split at index 2, the original keeps rows 0 and 1 and the deep
		''' clone, inserted after it, keeps rows 2 to 4. Each loop removes at a fixed index, because
		''' later rows move up after each removal.
		''' </summary>
		Private Sub SplitTable(table As Table, rowIndex As Integer)
			Dim headTable = CType(table.Clone(True), Table)
			Call table.ParentNode.InsertAfter(headTable, table)

			For i = rowIndex To table.Rows.Count - 1
				table.Rows(rowIndex).Remove()
			Next

			For i = 0 To rowIndex - 1
				headTable.Rows(0).Remove()
			Next

			' The page-break paragraph goes directly after the original table, between it and the
			' clone.
			Dim paragraph = New Paragraph(table.Document)
			paragraph.AppendChild(New Run(paragraph.Document, ControlChar.PageBreak))
			headTable.ParentNode.InsertAfter(paragraph, table)
		End Sub
	End Class
End Namespace

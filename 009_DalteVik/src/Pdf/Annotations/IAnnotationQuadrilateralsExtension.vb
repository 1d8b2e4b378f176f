' Converts between the toolkit's flat arrays of quad points and library quadrilaterals, taking
' four consecutive points per quadrilateral in each direction. Reading tags every corner with the
' given page index, while writing keeps only X and Y.
Imports System.Collections.Generic
Imports System.Linq
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Core.Extensions
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Module IAnnotationQuadrilateralsExtension
		<Runtime.CompilerServices.Extension>
		Public Function FromAsposeObject(quadPoints As Aspose.Pdf.Point(), pageIndex As Integer) As IList(Of IQuadrilateral)
			Const pointsPerQuad As Integer = 4
			Dim quadCount As Integer = CInt(quadPoints.Count / pointsPerQuad)
			Dim result As New List(Of IQuadrilateral)(quadCount)
			Dim lst As New List(Of Aspose.Pdf.Point)(quadPoints)
			For i = 0 To quadCount - 1
				' Quadrilateral i uses points 4i to 4i+3; with 8 points, the first quadrilateral
				' takes points 0 to 3 and the second takes points 4 to 7.
				Dim corners = lst.GetRange(i * pointsPerQuad, pointsPerQuad)
				result.Add(QuadrilateralFactory.CreateDefaultQuadrial(
							   New Core.Point(pageIndex, corners(0)),
							   New Core.Point(pageIndex, corners(1)),
							   New Core.Point(pageIndex, corners(2)),
							   New Core.Point(pageIndex, corners(3))))
			Next
			Return result
		End Function

		<Runtime.CompilerServices.Extension>
		Public Function ToAsposeObject(quadrilaterals As IEnumerable(Of IQuadrilateral)) As Aspose.Pdf.Point()
			' Nothing in gives Nothing out, which a caller may then store as the toolkit's quad
			' points.
			If quadrilaterals Is Nothing Then Return Nothing

			Dim list As New List(Of Aspose.Pdf.Point)(quadrilaterals.Count)
			For Each x In quadrilaterals
				For Each point In x.GetPointsAsArray
					list.Add(New Aspose.Pdf.Point(point.X, point.Y))
				Next
			Next
			Return list.ToArray
		End Function
	End Module
End Namespace

Imports System.Runtime.CompilerServices

Namespace Pdf.Annotations

	Public Module IQuadrilateralExtensions
		<Extension()>
		Public Function GetPageNumber(annotation As IQuadrilateralAnnotation) As Integer
			' Takes the lowest page among all four points of every quadrilateral. Min throws
			' InvalidOperationException when Quadrilaterals is empty.
			Return annotation.Quadrilaterals.Min(Function(quadrial) quadrial.GetPointsAsArray().Min(Function(point) point.Page))
		End Function

		<Extension()>
		Public Function GetPointsAsArray(quadrilateral As IQuadrilateral) As IEnumerable(Of IPoint)
			' Returns a new array each call, in P1 to P4 order.
			Return New IPoint() {quadrilateral.P1, quadrilateral.P2, quadrilateral.P3, quadrilateral.P4}
		End Function
	End Module
End Namespace

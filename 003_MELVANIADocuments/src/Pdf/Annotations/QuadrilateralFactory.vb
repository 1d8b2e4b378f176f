Namespace Pdf.Annotations

	Public Class QuadrilateralFactory
		Public Shared Function CreateDefaultQuadrial(page As Integer) As IEnumerable(Of IQuadrilateral)
			' Single placeholder point on the given page, with both coordinates -1.
			Dim defaultPoint As IPoint = New Point(page, -1, -1)
			Return {QuadrilateralFactory.CreateDefaultQuadrial(defaultPoint)}
		End Function

		Public Shared Function CreateDefaultQuadrials(quadrials As IEnumerable(Of IQuadrilateral)) As IEnumerable(Of IQuadrilateral)
			' Reads quadrials twice, once for Count and once to copy, so a lazy sequence is
			' enumerated twice. Output order matches input order.
			Dim defaultQuadrials As New Queue(Of IQuadrilateral)(quadrials.Count)
			For Each quadrial As IQuadrilateral In quadrials
				defaultQuadrials.Enqueue(CreateDefaultQuadrial(quadrial))
			Next

			Return defaultQuadrials
		End Function

		Public Shared Function CreateDefaultQuadrial(quadrial As IQuadrilateral) As IQuadrilateral
			Return CreateDefaultQuadrial(quadrial.P1, quadrial.P2, quadrial.P3, quadrial.P4)
		End Function

		Public Shared Function CreateDefaultQuadrial(point As IPoint) As IQuadrilateral
			' One point is used for all four corners.
			Return CreateDefaultQuadrial(point, point, point, point)
		End Function

		Public Shared Function CreateDefaultQuadrial(point1 As IPoint, point2 As IPoint, point3 As IPoint, point4 As IPoint) As IQuadrilateral
			Return New Quadrilateral(PointFactory.CreateDefaultPoint(point1), PointFactory.CreateDefaultPoint(point2), PointFactory.CreateDefaultPoint(point3), PointFactory.CreateDefaultPoint(point4))
		End Function

	End Class

End Namespace

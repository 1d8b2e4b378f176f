Imports System.Runtime.CompilerServices

Namespace Pdf

	Public Module IRectangleExtensions
		<Extension()>
		Public Function GetWidth(rectangle As IRectangle) As Double
			' Abs makes corner order irrelevant. With a LowerLeftX of 100 and an UpperRightX of
			' 40, the width is 60.
			Return Global.System.Math.Abs(rectangle.LowerLeftX - rectangle.UpperRightX)
		End Function

		<Extension()>
		Public Function GetHeight(rectangle As IRectangle) As Double
			' Same as GetWidth: it never returns a negative height.
			Return Global.System.Math.Abs(rectangle.UpperRightY - rectangle.LowerLeftY)
		End Function
	End Module
End Namespace

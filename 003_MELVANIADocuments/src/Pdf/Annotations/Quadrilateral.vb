Namespace Pdf.Annotations

	''' <summary>
	''' Four corner points fixed at construction and never replaced. Null points are stored as
	''' given.
	''' </summary>
	Public Class Quadrilateral
		Implements IQuadrilateral

#Region "Constructors"
		Public Sub New(p1 As IPoint, p2 As IPoint, p3 As IPoint, p4 As IPoint)
			Me._P1 = p1
			Me._P2 = p2
			Me._P3 = p3
			Me._P4 = p4
		End Sub
#End Region

#Region "IQuadrilateral Interface"

		''' <summary>
		''' P1 and P2 are private implementations, reachable only through IQuadrilateral. P3 and P4
		''' are also public on the class.
		''' </summary>
		Private ReadOnly Property P1 As IPoint Implements IQuadrilateral.P1
			Get
				Return _P1
			End Get
		End Property
		Private ReadOnly _P1 As IPoint

		Private ReadOnly Property P2 As IPoint Implements IQuadrilateral.P2
			Get
				Return _P2
			End Get
		End Property
		Private ReadOnly _P2 As IPoint

		Public ReadOnly Property P3 As IPoint Implements IQuadrilateral.P3
			Get
				Return _P3
			End Get
		End Property
		Private ReadOnly _P3 As IPoint

		Public ReadOnly Property P4 As IPoint Implements IQuadrilateral.P4
			Get
				Return _P4
			End Get
		End Property
		Private ReadOnly _P4 As IPoint
#End Region

	End Class

End Namespace

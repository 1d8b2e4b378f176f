' Quadrilateral described by four read-only points, exposed as P1 through P4.
Namespace Pdf.Annotations

    Public Interface IQuadrilateral

        ReadOnly Property P1 As IPoint
        ReadOnly Property P2 As IPoint
        ReadOnly Property P3 As IPoint
        ReadOnly Property P4 As IPoint

    End Interface

End Namespace

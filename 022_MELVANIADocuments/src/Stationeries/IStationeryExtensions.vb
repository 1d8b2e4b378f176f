Namespace Stationeries

    Public Module IStationeryExtensions

        ''' <summary>
        ''' True when there is no stationery or it has neither a first-page nor an other-page file.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function IsEmpty(stationery As IStationery) As Boolean
            Return stationery Is Nothing OrElse (stationery.First Is Nothing AndAlso stationery.Other Is Nothing)
        End Function

    End Module

End Namespace

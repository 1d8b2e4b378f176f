Namespace Stationeries
''' <summary>
''' Provides functions for the <see cref="StationeryMode"/>.
''' </summary>
Public Class StationeryModeConverter

    ''' <summary>
    ''' Creates a new instance of <see cref="StationeryModeConverter"/>.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    '''   Converts the stationery mode to a matching <see cref="StationeryMode"/>.
    ''' </summary>
    ''' <param name="saveOptions">The save options to be converted. Should implement <see cref="IStationery"/>.</param>
    ''' <returns>The matching <see cref="StationeryMode"/>.</returns>
    ''' <remarks>
    '''   If <paramref name="saveOptions"/> is not a <see cref="IStationery"/> <see cref="StationeryMode.None"/> will be returned.<br/>
    '''   If the <see cref="IStationery"/> has an <see cref="IStationery.Other"/> specified <see cref="StationeryMode.Full"/> will be returned.<br/>
    '''   Otherwise if <see cref="IStationery.First"/> is specified <see cref="StationeryMode.First"/> will be returned.<br/>
    '''   If both <see cref="IStationery.First"/> and <see cref="IStationery.Other"/> are undefined (Nothing) <see cref="StationeryMode.None"/> will be returned.
    ''' </remarks>
    Public Function ToStationeryMode(saveOptions As Saving.ISaveOptions) As StationeryMode
        ' TryCast yields Nothing both for Nothing and for options that are not an IStationery, and
        ' both map to None.
        Return ToStationeryMode(TryCast(saveOptions, IStationery))
    End Function

    ''' <summary>
    '''   Gets the <see cref="StationeryMode"/> for the specified <see cref="IStationery"/>.
    ''' </summary>
    ''' <param name="stationery">The <see cref="IStationery"/> to get the <see cref="StationeryMode"/> for.</param>
    ''' <returns>The matching <see cref="StationeryMode"/>.</returns>
    ''' <remarks>
    '''   If the <paramref name="stationery"/> has an <see cref="IStationery.Other"/> specified <see cref="StationeryMode.Full"/> will be returned.<br/>
    '''   Otherwise if <see cref="IStationery.First"/> is specified <see cref="StationeryMode.First"/> will be returned.<br/>
    '''   If both <see cref="IStationery.First"/> and <see cref="IStationery.Other"/> are undefined (Nothing) <see cref="StationeryMode.None"/> will be returned.
    ''' </remarks>
    Public Function ToStationeryMode(stationery As IStationery) As StationeryMode
        ' A missing stationery maps to None rather than failing.
        If stationery Is Nothing Then
            Return StationeryMode.None
        ElseIf stationery.Other IsNot Nothing Then
            ' A set Other is enough for Full even when First is Nothing.
            Return StationeryMode.Full
        ElseIf stationery.First IsNot Nothing Then
            ' Only First is set, so only the first page can be printed.
            Return StationeryMode.First
        Else
            Return StationeryMode.None
        End If
    End Function

End Class
End Namespace

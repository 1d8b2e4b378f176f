Namespace Stationeries
''' <summary>
'''   Loads a stationery by a path.
''' </summary>
Public Class PathStationeryLoader
    Inherits StationeryLoaderBase(Of String)
    Implements IPathStationeryLoader


    ''' <summary>
    '''   Creates a new instance of <see cref="PathStationeryLoader"/> without setting <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.OtherStationery"/>.
    ''' </summary>
    Public Sub New()
        ' Paths are compared case-insensitively, so "C:\A.pdf" and "c:\a.pdf" count as one file
        ' and the base loader reuses the first stream for the other pages instead of loading it
        ' twice.
        MyBase.EqualityComparer = StringComparer.OrdinalIgnoreCase
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="PathStationeryLoader"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationeryPath">Path to the first page stationery.</param>
    ''' <param name="otherStationeryPath">Path to the all other page stationery.</param>
    Public Sub New(firstStationeryPath As String, otherStationeryPath As String)
        Me.New(firstStationeryPath, otherStationeryPath, Stationery.DefaultIsBackground)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="PathStationeryLoader"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationeryPath">Path to the first page stationery.</param>
    ''' <param name="otherStationeryPath">Path to the all other page stationery.</param>
    ''' <param name="isBackground">Indicating whether to apply the stationery in the background or foreground.</param>
    Public Sub New(firstStationeryPath As String, otherStationeryPath As String, isBackground As Boolean)
        MyBase.New(firstStationeryPath, otherStationeryPath, isBackground)
        ' The comparer is set after the base constructor has run; the two-argument constructor
        ' chains here, so every constructor ends with the same comparer.
        MyBase.EqualityComparer = StringComparer.OrdinalIgnoreCase
    End Sub


    ''' <summary>
    ''' This implementation forwards the inherited properties to the interface unchanged.
    ''' </summary>
    Private ReadOnly Property IPathStationeryLoader_FirstStationery As String Implements IPathStationeryLoader.FirstStationery
        Get
            Return FirstStationery
        End Get
    End Property

    Private ReadOnly Property IPathStationeryLoader_OtherStationery As String Implements IPathStationeryLoader.OtherStationery
        Get
            Return OtherStationery
        End Get
    End Property

    ''' <summary>
    '''   Loads the stationery from the specified <paramref name="stationerySource"/> as <see cref="System.IO.Stream"/>.
    ''' </summary>
    ''' <param name="stationerySource">The path of the stationery to be loaded.</param>
    ''' <returns>The stationery as <see cref="System.IO.Stream"/>.</returns>
    Protected Overrides Function Load(stationerySource As String) As System.IO.Stream
        ' The base Load only calls this after CanLoad has returned True for the same path.
        Return IO.File.ReadFile(stationerySource)
    End Function

    ''' <inheritdoc/>
    Protected Overrides Function CanLoad(stationerySource As String) As Boolean
        ' File.Exists returns False for Nothing, empty or inaccessible paths and does not throw,
        ' so a missing file is skipped instead of failing the load.
        Return System.IO.File.Exists(stationerySource)
    End Function

End Class
End Namespace
